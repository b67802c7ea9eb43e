' Writes the editor's fields back to an existing row of the messages table through an ADODB
' recordset, then shows a saved notice that the timer hides on its next tick.
Imports ADODB

Partial Public Class frmMessages
    Inherits System.Windows.Forms.Form

    Private Sub cmdSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdSave.Click
        Dim lMsgID As Long
        Dim sTyp As String
        Dim sSQL As String
        Dim oRs As Recordset = Nothing

        ' See if exists, contrary to it being called Save, this will only update
        lMsgID = CLng(Val("" & txtMsgID.Text))
        sSQL = "SELECT * FROM messages WHERE id = " & lMsgID
        oRs = New Recordset
        ' The static cursor with optimistic locking allows the fields below to be edited and
        ' written back; the final 1 is adCmdText, so sSQL runs as plain SQL.
        oRs.Open(sSQL, goDBConnection, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic, 1)
        ' EOF right after Open means no row matched, and no row is inserted in that case.
        If Not oRs.EOF Then
            ' Update this record
            sTyp = "" & cboMsgType.Text

            ' Checkbox and option states are stored as single-letter flags: Y/N here, and F or P
            ' for the display type.
            oRs.Fields("Active").Value = IIf(chkMSGActive.Checked, "Y", "N")
            oRs.Fields("Deft").Value = IIf(chkDefault.Checked, "Y", "N")
            oRs.Fields("Title").Value = "" & txtMsgTitle.Text
            oRs.Fields("MsgTy").Value = sTyp

            oRs.Fields("Message").Value = "" & txtMsg.Text
            oRs.Fields("Font").Value = "" & cboMSGFont.Text
            oRs.Fields("Style").Value = "" & cboMsgStyle.Text
            oRs.Fields("Size").Value = CLng(nudMsgSize.Value)
            oRs.Fields("Align").Value = "" & cboAlign.Text
            oRs.Fields("Ink").Value = "" & cboMsgInk.Text
            oRs.Fields("Paper").Value = "" & cboMsgPaper.Text
            oRs.Fields("StartDate").Value = dtpMsgStartDt.Value
            oRs.Fields("StartTime").Value = dtpMsgStartTm.Value
            oRs.Fields("EndNever").Value = IIf(chkMsgNever.Checked, "Y", "N")
            oRs.Fields("EndDate").Value = dtpMsgStopDt.Value
            oRs.Fields("EndTime").Value = dtpMsgStopTm.Value
            oRs.Fields("Days").Value = "" & GetDaysChanged()
            oRs.Fields("DisplayType").Value = IIf(optMsgFullScr.Checked, "F", "P")
            oRs.Fields("DisplayScroll").Value = IIf(chkMsgPanelScroll.Checked, "Y", "N")
            oRs.Fields("ScrollSpeed").Value = CLng(nudScrollSpeed.Value)
            oRs.Fields("DisplayFor").Value = CLng(nudMsgDispFor.Value)
            oRs.Fields("Interval").Value = CLng(nudMsgInterval.Value)

            ' The type is compared in upper case, so "pdf" matches too; any type other than IMAGE
            ' or PDF blanks the filename.
            If sTyp.ToUpper = "IMAGE" Then
                oRs.Fields("Filename").Value = "" & txtImgFn.Text
            Else
                If sTyp.ToUpper = "PDF" Then
                    oRs.Fields("Filename").Value = "" & txtPDFFn.Text
                Else
                    oRs.Fields("Filename").Value = ""
                End If
            End If

            oRs.Fields("SpecificDtTm").Value = IIf(chkSpecific.Checked, "Y", "N")

            ' Update writes the edited fields to the row before Close releases the recordset.
            oRs.Update()

        End If
        oRs.Close()

        ' The notice appears whether or not a row was found.
        lblSaved.Visible = True
        tmr.Enabled = True
    End Sub

    Private Sub tmr_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles tmr.Tick
        ' Disable timer, hide label
        tmr.Enabled = False
        lblSaved.Visible = False
    End Sub

End Class
