' Shows the monitored programs in a list view and lets the user add, remove and toggle them,
' sending each change to the shared process-management module. Additions and removals are followed
' by PopulateControls(ListViewProcesses), which rebuilds the view, so the list shows the module's
' state rather than keeping its own. ReTranslate sets every caption and is called by the load
' handler after the first fill.
Imports Microsoft.VisualBasic.CompilerServices
Imports System.ComponentModel
Imports ObnoVik.ProcManagement.modProcManagement
Imports ObnoVik.modTranslate

Public Class ucMainProcManagement
    Implements ITranslateable

    Private Sub LinkLabelUpgradeToPremium_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        System.Diagnostics.Process.Start("http://www.vpnprovider.example/")
    End Sub

    Private Sub TaBortToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles TaBortToolStripMenuItem.Click

        ' Each selected item is sent to RemoveProcess by its text. The list is rebuilt only after
        ' the loop ends, so every name is read from the unchanged selection.
        For i As Integer = 0 To ListViewProcesses.SelectedItems.Count - 1
            RemoveProcess(ListViewProcesses.SelectedItems(i).Text)
        Next

        PopulateControls(ListViewProcesses)

    End Sub

    Private Sub ucMainProcManagement_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        PopulateControls(ListViewProcesses)
        Call ReTranslate()
    End Sub

    Private Sub ContextMenuStrip2_Opening(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip2.Opening

        ' Cancelling the menu when nothing is selected keeps Remove from being offered with
        ' nothing to act on.
        If ListViewProcesses.SelectedItems.Count = 0 Then
            e.Cancel = True
        End If

    End Sub

    Private Sub LinkLabelUpgradeToPremium_LinkClicked_1(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        System.Diagnostics.Process.Start("https://www.vpnprovider.example/")
    End Sub

    Sub ReTranslate() Implements ITranslateable.ReTranslate

        KryptonGroupBoxDescription.Text = modTranslate.Translate("Information")
        KryptonLabelInformation.Text = modTranslate.Translate("Manage programs to automatically close if disconnected.")

        KryptonGroupBoxMonitoredPrograms.Text = modTranslate.Translate("Monitored programs")
        ListViewProcesses.Columns(0).Text = modTranslate.Translate("Programs")

        ' Uses Groups(0), Groups(1) and Columns(0) by index, so the list view must already have at
        ' least two groups and one column.
        ListViewProcesses.Groups(0).Header = modTranslate.Translate("Programs to start when connected")
        ListViewProcesses.Groups(1).Header = modTranslate.Translate("Programs to terminate when disconnected / connection failure")

        KryptonButtonAddProgram.Text = modTranslate.Translate("Add program...")
        TaBortToolStripMenuItem.Text = modTranslate.Translate("Remove")
        KryptonButtonRemove.Text = modTranslate.Translate("Remove")

    End Sub

    Private Sub KryptonButtonAddProgram_Click(sender As System.Object, e As System.EventArgs) Handles KryptonButtonAddProgram.Click
        Dim dialog As New dlgAddProcess
        ' ShowDialog blocks until the dialog closes. The list is rebuilt whatever the dialog's
        ' result, which picks up any process it added.
        dialog.ShowDialog(Me)
        dialog.Dispose()
        PopulateControls(ListViewProcesses)
    End Sub

    Private Sub KryptonButtonRemove_Click(sender As System.Object, e As System.EventArgs) Handles KryptonButtonRemove.Click

        For i As Integer = 0 To ListViewProcesses.SelectedItems.Count - 1
            RemoveProcess(ListViewProcesses.SelectedItems(i).Text)
        Next

        PopulateControls(ListViewProcesses)

    End Sub

    Private Sub ListViewProcesses_ItemChecked(sender As Object, e As System.Windows.Forms.ItemCheckedEventArgs) Handles ListViewProcesses.ItemChecked
        ' Passes the item's name and its new checked state, so the module's active flag follows
        ' the checkbox.
        ChangeActiveStatus(e.Item.Text, e.Item.Checked)
    End Sub

    Private Sub ListViewProcesses_ItemSelectionChanged(sender As Object, e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles ListViewProcesses.ItemSelectionChanged
        ' Remove is enabled only while at least one item is selected.
        If ListViewProcesses.SelectedItems.Count = 0 Then
            KryptonButtonRemove.Enabled = False

        Else
            KryptonButtonRemove.Enabled = True
        End If

    End Sub

End Class
