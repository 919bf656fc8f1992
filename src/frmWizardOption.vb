''' <summary>
''' An empty form class: it declares no fields, methods or event handlers.
''' </summary>
Public Class frmWizardOption

End Class
