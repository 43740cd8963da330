' Records agreement to the EULA in the persisted AgreedEULA setting; declining, or closing the
' form with the box unchecked, ends the application.
Imports Telerik.WinControls

Public Class FrmEULA
    Private Sub btnAgree_Click(sender As Object, e As EventArgs) Handles btnAgree.Click
        ' Agreement needs the checkbox ticked; otherwise warn and keep the form open.
        If chkAgree.Checked = False Then
            RadMessageBox.Show("You must check the Agree checkbox stating you understand and agree with the terms and conditions to use this product.", "PAL Admin EULA", MessageBoxButtons.OK, Telerik.WinControls.RadMessageIcon.Exclamation)
            Exit Sub
        End If
        My.Settings.AgreedEULA = True
        My.Settings.Save()
        Me.Close()

    End Sub

    Private Sub btnNoThanks_Click(sender As Object, e As EventArgs) Handles btnNoThanks.Click
        ' End stops the process at once after the main form is closed.
        frmMain.Close()
        End

    End Sub

    Private Sub FrmEULA_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If My.Settings.AgreedEULA = True Then Exit Sub
        If Not chkAgree.Checked Then
            End
        End If

    End Sub

End Class
