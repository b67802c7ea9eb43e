' Stand-in for Windows Notepad, which isn't here: "notepad.exe file" shows that file in a window.

Module Notepad
    Sub Main(ByVal args() As String)
        Dim frm As New Form With {.Text = "Notepad", .Size = New Size(640, 480)}
        Dim box As New TextBox With {.Multiline = True, .ReadOnly = True, .WordWrap = False, .ScrollBars = ScrollBars.Both,
            .Dock = DockStyle.Fill, .Font = New Font(FontFamily.GenericMonospace, 10)}
        If args.Length > 0 Then
            frm.Text = args(0) & " - Notepad"
            box.Text = IO.File.ReadAllText(args(0))
        End If
        frm.Controls.Add(box)
        AddHandler frm.Shown, Sub() box.Select(0, 0)
        Application.Run(frm)
    End Sub
End Module
