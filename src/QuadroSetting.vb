''' <summary>
''' Marks the properties that the settings groups read from and write to scripts.
''' </summary>
Public Class QuadroSetting
    Inherits Attribute

End Class
