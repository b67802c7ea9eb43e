' Holds two frmSections helpers: one reads a control's Tag as a semicolon-separated title and
' text, and one ties the enabled state of each section's Nd font, style and size inputs to a
' single checkbox.
Partial Public Class frmSections
    Inherits System.Windows.Forms.Form

    Private Sub ShowToolTip(ByRef oControl As Windows.Forms.Control)
        'should show the tool tip whenever...
        Dim sToolTip() As String = Nothing
        Dim sText As String = ""
        Dim sTitle As String = ""
        ' A Tag of Nothing compares equal to "" here, so untagged controls skip the split; a Tag
        ' such as "Size;Point size" gives title "Size" and text "Point size".
        If oControl.Tag <> "" Then
            sToolTip = Split(oControl.Tag, ";")
            sTitle = sToolTip(0)
            sText = sToolTip(1)
        End If
        If sTitle <> "" Then
            Exit Sub
        End If
    End Sub

    Private Sub chkEnableND_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkEnableND.CheckedChanged
        ' Sections S1 to S6 each get the same three inputs set, so unchecking disables all
        ' eighteen and checking re-enables them.
        cboS1NdFont.Enabled = chkEnableND.Checked
        cboS1NdStyle.Enabled = chkEnableND.Checked
        nudS1NdSize.Enabled = chkEnableND.Checked
        cboS2NdFont.Enabled = chkEnableND.Checked
        cboS2NdStyle.Enabled = chkEnableND.Checked
        nudS2NdSize.Enabled = chkEnableND.Checked
        cboS3NdFont.Enabled = chkEnableND.Checked
        cboS3NdStyle.Enabled = chkEnableND.Checked
        nudS3NdSize.Enabled = chkEnableND.Checked
        cboS4NdFont.Enabled = chkEnableND.Checked
        cboS4NdStyle.Enabled = chkEnableND.Checked
        nudS4NdSize.Enabled = chkEnableND.Checked
        cboS5NdFont.Enabled = chkEnableND.Checked
        cboS5NdStyle.Enabled = chkEnableND.Checked
        nudS5NdSize.Enabled = chkEnableND.Checked
        cboS6NdFont.Enabled = chkEnableND.Checked
        cboS6NdStyle.Enabled = chkEnableND.Checked
        nudS6NdSize.Enabled = chkEnableND.Checked
    End Sub

End Class
