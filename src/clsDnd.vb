''' <summary>
''' Holds an extension's dnd settings, read from lines whose group is "dnd": a free-text duration,
''' and a notify flag kept as a Boolean behind a text property.
''' </summary>
<Serializable()> Public Class clsDnd
    Inherits clsBaseExtension

    Private mDnd_Duration As String = "30 min"
    Private mDnd_notify_on As Boolean = True


    Sub New(ByVal quadroScript As String)
        newReadIn(quadroScript, "dnd")
    End Sub

    ''' <summary>
    ''' Used for default groups and leaves both defaults in place.
    ''' </summary>
    Public Sub New()

    End Sub

    <QuadroSetting()> _
    Public Property dnd_duration As String
        Get
            Return mDnd_Duration
        End Get
        Set(ByVal value As String)
            mDnd_Duration = value
        End Set
    End Property

    <QuadroSetting()> _
    Public Property dnd_notify_on As String
        Get
            Return mDnd_notify_on.ToString
        End Get
        Set(ByVal value As String)
            setObject(mDnd_notify_on, value)
        End Set
    End Property

End Class
