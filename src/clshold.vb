''' <summary>
''' Holds an extension's hold settings, read from lines whose group is "hold"; holdService keeps a
''' Boolean behind a text property through setObject, and holdStates is stored exactly as given.
''' </summary>
<Serializable()> Public Class clshold
    Inherits clsBaseExtension

    Private mholdService As Boolean = True
    ''' <summary>
    ''' Default used until a script line or ApplyChange replaces it.
    ''' </summary>
    Private mholdStates As String = "Caller_Music"
    Sub New()

    End Sub

    Sub New(ByVal quadroScript As String)

        newReadIn(quadroScript, "hold")
    End Sub

    <QuadroSetting()> _
    Public Property holdService As String
        Get
            Return mholdService.ToString
        End Get
        Set(ByVal value As String)
            setObject(mholdService, value)
        End Set
    End Property

    <QuadroSetting()> _
    Public Property holdStates As String
        Get
            Return mholdStates
        End Get
        Set(ByVal value As String)
            mholdStates = value
        End Set
    End Property
End Class
