''' <summary>
''' Serves as the main menu of the configuration tool. At load it reads JTConfig flags from
''' gsIniFile to enable or disable each button, and it sets the shared globals gbABRT,
''' gbShowToolTips and gsHelpLink. Each button opens its settings form modally and disposes of it
''' once closed. The help link and the Edit Ini button open help or the config file outside the
''' program.
''' </summary>
Public Class frmInterface
    ''' <summary>
    ''' These flags are read once at load and only set the buttons' Enabled state.
    ''' </summary>
    Dim mbGeneral As Boolean = False
    Dim mbMessage As Boolean = False
    Dim mbSection As Boolean = False
    Dim mbTimes As Boolean = False
    Dim mbEditIni As Boolean = False
    Private Sub cmdGeneral_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGeneral.Click
        Dim childForm As System.Windows.Forms.Form = Nothing
        childForm = New frmGeneral
        ' ShowDialog blocks until the child closes, and a modal form is not disposed on close, so
        ' Dispose is called explicitly.
        childForm.ShowDialog()
        childForm.Dispose()
    End Sub
    Private Sub cmdSections_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSections.Click
        Dim childForm As System.Windows.Forms.Form = Nothing
        childForm = New frmSections
        childForm.ShowDialog()
        childForm.Dispose()
    End Sub
    Private Sub cmdMessages_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMessages.Click
        Dim childForm As System.Windows.Forms.Form = Nothing
        childForm = New frmMessages
        childForm.ShowDialog()
        childForm.Dispose()

    End Sub
    ''' <summary>
    ''' End stops the whole process at once, without raising the usual form closing events.
    ''' </summary>
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        End
    End Sub
    Private Sub frmInterface_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        gbABRT = IsABRT()
        mbGeneral = INI_Yes("JTConfig", "General-Enabled", gsIniFile)
        mbMessage = INI_Yes("JTConfig", "Message-Enabled", gsIniFile)
        mbSection = INI_Yes("JTConfig", "Section-Enabled", gsIniFile)
        mbTimes = INI_Yes("JTConfig", "Times-Enabled", gsIniFile)
        mbEditIni = INI_Yes("JTConfig", "Edit-Ini-Enabled", gsIniFile)
        gbShowToolTips = INI_Yes("JTConfig", "ToolTips-Enabled", gsIniFile)
        ' gsHelpLink is read here, before frmGeneral can open, because that form's help handler
        ' uses this global.
        gsHelpLink = RdINI("General", "HelpLink", gsIniFile)
        cmdGeneral.Enabled = mbGeneral
        cmdMessages.Enabled = mbMessage
        cmdSections.Enabled = mbSection
        cmdTimes.Enabled = mbTimes
        cmdEditIni.Enabled = mbEditIni
        ' The first four characters of lblHelp's text become the link, carrying gsHelpLink as its
        ' data, although the click handler reads gsHelpLink directly.
        lblHelp.Links.Add(0, 4, gsHelpLink)
    End Sub
    Private Sub cmdTimes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTimes.Click
        Dim childForm As System.Windows.Forms.Form = Nothing
        childForm = New frmTimes
        childForm.ShowDialog()
        childForm.Dispose()
    End Sub
    Private Sub lblHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked
        Dim sLink As String = ""
        If IsConnectionAvailable(gsHelpLink) Then
            sLink = gsHelpLink
        Else
            sLink = My.Application.Info.DirectoryPath & "\help\index.html"
            If Not FileExists(sLink) Then
                sLink = ""
            End If
        End If
        If sLink <> "" Then
            System.Diagnostics.Process.Start(sLink)
        End If

    End Sub

    Private Sub cmdEditIni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEditIni.Click
        ' This path is fixed to config.ini beside the program and is not taken from gsIniFile.
        Dim strIniFile As String = My.Application.Info.DirectoryPath & "\config.ini"
        If System.IO.File.Exists(strIniFile) = True Then
            ' The quotes around the path keep folders with spaces working, and Wait is False so
            ' this form does not block while Notepad is open.
            Shell("notepad.exe """ & strIniFile & """", AppWinStyle.NormalFocus, False)
        Else
            MsgBox("Missing system configuration file, " & strIniFile & " !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Edit .Ini File")
        End If
    End Sub
End Class
