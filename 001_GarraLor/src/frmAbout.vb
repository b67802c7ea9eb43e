''' <summary>The About box: title, product, version, copyright and description of the program.</summary>
Public Class frmAbout
    Inherits System.Windows.Forms.Form

    Public Sub New()
        ' Fill docking lets the label take the space the bottom-docked OK button leaves, and its
        ' text is the five assembly details separated by blank lines.
        Dim lblInfo As New Label With {.Dock = DockStyle.Fill, .Padding = New Padding(12), .Text = String.Join(vbNewLine & vbNewLine, {
            My.Application.Info.Title, My.Application.Info.ProductName, "Version " & My.Application.Info.Version.ToString(),
            My.Application.Info.Copyright, My.Application.Info.Description})}
        ' Because the button carries DialogResult.OK, clicking it closes the box when it is shown
        ' with ShowDialog.
        Dim cmdOK As New Button With {.Text = "OK", .Dock = DockStyle.Bottom, .DialogResult = DialogResult.OK}
        Me.Text = "About " & My.Application.Info.Title
        Me.ClientSize = New Size(360, 240)
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.StartPosition = FormStartPosition.CenterParent
        Me.Controls.Add(lblInfo)
        Me.Controls.Add(cmdOK)
        ' Pressing Enter anywhere in the box also presses OK, which closes it the same way.
        Me.AcceptButton = cmdOK
    End Sub
End Class
