' Registers an executable to be closed, started, or both, through modProcManagement.AddProcess.
' The path comes from the browse button or from typing in TextBoxFile. Three change handlers
' enable OK only when a path is present and an action is checked. Confirming makes one AddProcess
' call per checked action and returns DialogResult.OK.
Imports ObnoVik.ProcManagement
Public Class dlgAddProcess
    Implements ITranslateable

    Private Sub ButtonCancel_Click(sender As System.Object, e As System.EventArgs)

        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub ButtonSelectFile_Click(sender As System.Object, e As System.EventArgs) Handles ButtonSelectFile.Click
        With OpenFileDialog1
            ' Clearing FileName stops an earlier pick from being preselected when the picker opens
            ' again.
            .FileName = ""
            ' Filter text alternates label and pattern, separated by "|". Only the labels are
            ' translated, so the patterns stay valid.
            .Filter = Translate("Executable files") & " (*.exe, *.dll)|*.exe;*.dll|" & Translate("All files") & "|*.*"
            If .ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                Me.TextBoxFile.Text = .FileName
            End If
        End With
    End Sub

    Private Sub KryptonButtonOk_Click(sender As System.Object, e As System.EventArgs) Handles KryptonButtonOk.Click

        Dim action As String

        ' The two checks are independent. With both boxes ticked and path C:\a.exe, AddProcess
        ' runs twice: first with "close", then with "open".
        If Me.CheckBoxClose.Checked Then

            action = "close"
            modProcManagement.AddProcess(Me.TextBoxFile.Text, action)

        End If
        If Me.CheckBoxOpen.Checked Then
            action = "open"
            modProcManagement.AddProcess(Me.TextBoxFile.Text, action)

        End If
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub CheckBoxClose_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBoxClose.CheckedChanged
        ' All three handlers apply this rule. A path with both boxes cleared gives False.
        KryptonButtonOk.Enabled = (Me.CheckBoxClose.Checked Or Me.CheckBoxOpen.Checked) And Me.TextBoxFile.Text.Length > 0
    End Sub

    Private Sub CheckBoxOpen_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBoxOpen.CheckedChanged
        KryptonButtonOk.Enabled = (Me.CheckBoxClose.Checked Or Me.CheckBoxOpen.Checked) And Me.TextBoxFile.Text.Length > 0
    End Sub

    Private Sub TextBoxFile_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBoxFile.TextChanged
        KryptonButtonOk.Enabled = (Me.CheckBoxClose.Checked Or Me.CheckBoxOpen.Checked) And Me.TextBoxFile.Text.Length > 0
    End Sub

    Public Sub ReTranslate() Implements ITranslateable.ReTranslate

        Me.Text = Translate("Add program...")
        Me.LabelHeader.Text = Translate("Add program...")
        Me.LabelDescription.Text = Translate("Add a program to be started or terminated on connection/disconnection")
        Me.LabelSelect.Text = Translate("Select an application")
        Me.GroupBoxWithSelectedApp.Text = Translate("With selected program")
        Me.CheckBoxClose.Text = Translate("Close when connection is unsecure")
        Me.CheckBoxOpen.Text = Translate("Start when connection is secure")
        Me.KryptonButtonCancel.Text = Translate("Cancel")
        Me.KryptonButtonOk.Text = Translate("Add program")
    End Sub

    Private Sub dlgAddProcess_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Captions are replaced with translated text before the form is first shown.
        ReTranslate()
    End Sub
End Class
