''' <summary>
''' Holds an extension's redial settings, read from script lines whose group is "redial" and written
''' back by the base class. Three of them are plain text with numeric defaults, and waitingService
''' is stored as a Boolean and shown as "True" or "False".
''' </summary>
<Serializable()> Public Class clsRedial
    Inherits clsBaseExtension

    ''' <summary>
    ''' The Integer defaults are converted to text, so this getter returns "20".
    ''' </summary>
    Private mNoAnswerTimeout As String = 20
    Private mWaitingService As Boolean = True
    Private mRedialInterval As String = 10
    Private mRedialPeriod As String = 15

    Sub New(ByVal quadroScript As String)
        newReadIn(quadroScript, "redial")

    End Sub

    Public Sub New()

    End Sub

    <QuadroSetting()> _
    Public Property redialInterval As String
        Get
            Return mRedialInterval
        End Get
        Set(ByVal value As String)
            mRedialInterval = value
        End Set
    End Property

    <QuadroSetting()> _
    Public Property redialPeriod As String
        Get
            Return mRedialPeriod
        End Get
        Set(ByVal value As String)
            mRedialPeriod = value
        End Set
    End Property

    <QuadroSetting()> _
    Public Property noAnswerTimeout As String
        Get
            Return mNoAnswerTimeout
        End Get
        Set(ByVal value As String)
            mNoAnswerTimeout = value
        End Set
    End Property

    <QuadroSetting()> _
    Public Property waitingService As String
        Get
            Return mWaitingService.ToString
        End Get
        Set(ByVal value As String)
            ' It is written out as "ON" or as an empty value, and setObject reads both back
            ' correctly.
            setObject(mWaitingService, value)
        End Set
    End Property
End Class
