Public Class clsAttachedLines
    Private mLineType As String
    Private mActive As Boolean = True
    Private mUsedByExt As String = ""
    Public Sub New(ByVal LineName As String, ByVal Active As String)
        mLineType = LineName
        ' CBool accepts "True", "False" or numeric text; any other text throws
        ' InvalidCastException.
        mActive = CBool(Active)
    End Sub

    Public Property UsedByExt() As String
        Get
            Return mUsedByExt
        End Get
        Set(ByVal value As String)
            mUsedByExt = value
        End Set
    End Property

    ''' <summary>
    ''' Used to tell if a line is being occupied by an extension, or if it is free to be used.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Property LineActive() As Boolean
        Get
            Return mActive
        End Get
        Set(ByVal value As Boolean)
            mActive = value
        End Set
    End Property
    ''' <summary>
    ''' Prints the line data to the user
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function ToString() As String
        ' The ComboBox shows this text, so an occupied line displays the extension holding it.
        If Not mActive Then
            Return mLineType & " -- Line being used by " & mUsedByExt
        End If
        Return mLineType
    End Function
    ''' <summary>
    ''' This returns the bare line name whatever the state. It is the value matched against
    ''' extAttachedLine.
    ''' </summary>
    Public Function ToSaveString() As String
        Return mLineType
    End Function
End Class
