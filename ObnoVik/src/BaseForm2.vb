''' <summary>
''' A Windows Forms form that adds no members to Form.
''' </summary>
Public Class BaseForm2
    Inherits System.Windows.Forms.Form

End Class
