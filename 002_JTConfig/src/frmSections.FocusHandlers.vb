' Gives each listed control on the sections form a focus hook: when the control receives input
' focus, its handler passes that same control to ShowToolTip. The hooked controls are the twelve
' combo boxes of each of sections 3, 4 and 5, the four numeric up-downs of each of sections 1 to
' 5, and the five Show check boxes, one per section. The handlers keep no state and do not depend
' on each other, so the order in which controls gain focus does not matter to this code. The
' Handles clauses do the wiring at compile time, and each one names a WithEvents field of this
' partial class.
Partial Public Class frmSections
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each handler passes its own named field rather than the sender argument. The field is
    ''' already typed as the control, so no cast from Object is needed, and for these handlers
    ''' sender is that same control anyway.
    ''' </summary>
    Private Sub cboS3AmPmFont_GotFocus(sender As Object, e As EventArgs) Handles cboS3AmPmFont.GotFocus
        ShowToolTip(cboS3AmPmFont)
    End Sub

    ''' <summary>
    ''' Handles binds by field name. If a control is renamed or removed, its Handles clause must
    ''' change too, or the build fails because the clause names a field that no longer exists.
    ''' </summary>
    Private Sub cboS3AmPmStyle_GotFocus(sender As Object, e As EventArgs) Handles cboS3AmPmStyle.GotFocus
        ShowToolTip(cboS3AmPmStyle)
    End Sub

    Private Sub cboS3Font_GotFocus(sender As Object, e As EventArgs) Handles cboS3Font.GotFocus
        ShowToolTip(cboS3Font)
    End Sub

    Private Sub cboS3Image_GotFocus(sender As Object, e As EventArgs) Handles cboS3Image.GotFocus
        ShowToolTip(cboS3Image)
    End Sub

    Private Sub cboS3Ink_GotFocus(sender As Object, e As EventArgs) Handles cboS3Ink.GotFocus
        ShowToolTip(cboS3Ink)
    End Sub

    Private Sub cboS3NdFont_GotFocus(sender As Object, e As EventArgs) Handles cboS3NdFont.GotFocus
        ShowToolTip(cboS3NdFont)
    End Sub

    Private Sub cboS3NdStyle_GotFocus(sender As Object, e As EventArgs) Handles cboS3NdStyle.GotFocus
        ShowToolTip(cboS3NdStyle)
    End Sub

    Private Sub cboS3Paper_GotFocus(sender As Object, e As EventArgs) Handles cboS3Paper.GotFocus
        ShowToolTip(cboS3Paper)
    End Sub

    Private Sub cboS3Style_GotFocus(sender As Object, e As EventArgs) Handles cboS3Style.GotFocus
        ShowToolTip(cboS3Style)
    End Sub

    Private Sub cboS3TmFont_GotFocus(sender As Object, e As EventArgs) Handles cboS3TmFont.GotFocus
        ShowToolTip(cboS3TmFont)
    End Sub

    Private Sub cboS3TmInk_GotFocus(sender As Object, e As EventArgs) Handles cboS3TmInk.GotFocus
        ShowToolTip(cboS3TmInk)
    End Sub

    Private Sub cboS3TmStyle_GotFocus(sender As Object, e As EventArgs) Handles cboS3TmStyle.GotFocus
        ShowToolTip(cboS3TmStyle)
    End Sub

    ''' <summary>
    ''' Section 4 repeats section 3's twelve combo handlers with the same suffixes: AmPmFont,
    ''' AmPmStyle, Font, Image, Ink, NdFont, NdStyle, Paper, Style, TmFont, TmInk and TmStyle. A new
    ''' combo added to a section gets no focus-driven ShowToolTip call from this file until it has a
    ''' handler of its own.
    ''' </summary>
    Private Sub cboS4AmPmFont_GotFocus(sender As Object, e As EventArgs) Handles cboS4AmPmFont.GotFocus
        ShowToolTip(cboS4AmPmFont)
    End Sub

    Private Sub cboS4AmPmStyle_GotFocus(sender As Object, e As EventArgs) Handles cboS4AmPmStyle.GotFocus
        ShowToolTip(cboS4AmPmStyle)
    End Sub

    Private Sub cboS4Font_GotFocus(sender As Object, e As EventArgs) Handles cboS4Font.GotFocus
        ShowToolTip(cboS4Font)
    End Sub

    Private Sub cboS4Image_GotFocus(sender As Object, e As EventArgs) Handles cboS4Image.GotFocus
        ShowToolTip(cboS4Image)
    End Sub

    Private Sub cboS4Ink_GotFocus(sender As Object, e As EventArgs) Handles cboS4Ink.GotFocus
        ShowToolTip(cboS4Ink)
    End Sub

    Private Sub cboS4NdFont_GotFocus(sender As Object, e As EventArgs) Handles cboS4NdFont.GotFocus
        ShowToolTip(cboS4NdFont)
    End Sub

    Private Sub cboS4NdStyle_GotFocus(sender As Object, e As EventArgs) Handles cboS4NdStyle.GotFocus
        ShowToolTip(cboS4NdStyle)
    End Sub

    Private Sub cboS4Paper_GotFocus(sender As Object, e As EventArgs) Handles cboS4Paper.GotFocus
        ShowToolTip(cboS4Paper)
    End Sub

    Private Sub cboS4Style_GotFocus(sender As Object, e As EventArgs) Handles cboS4Style.GotFocus
        ShowToolTip(cboS4Style)
    End Sub

    Private Sub cboS4TmFont_GotFocus(sender As Object, e As EventArgs) Handles cboS4TmFont.GotFocus
        ShowToolTip(cboS4TmFont)
    End Sub

    Private Sub cboS4TmInk_GotFocus(sender As Object, e As EventArgs) Handles cboS4TmInk.GotFocus
        ShowToolTip(cboS4TmInk)
    End Sub

    Private Sub cboS4TmStyle_GotFocus(sender As Object, e As EventArgs) Handles cboS4TmStyle.GotFocus
        ShowToolTip(cboS4TmStyle)
    End Sub

    ''' <summary>
    ''' These are section 5's combo handlers, in the same order and with the same suffixes as
    ''' sections 3 and 4. Keeping the three blocks parallel makes a combo that lacks its handler
    ''' easy to spot.
    ''' </summary>
    Private Sub cboS5AmPmFont_GotFocus(sender As Object, e As EventArgs) Handles cboS5AmPmFont.GotFocus
        ShowToolTip(cboS5AmPmFont)
    End Sub

    Private Sub cboS5AmPmStyle_GotFocus(sender As Object, e As EventArgs) Handles cboS5AmPmStyle.GotFocus
        ShowToolTip(cboS5AmPmStyle)
    End Sub

    Private Sub cboS5Font_GotFocus(sender As Object, e As EventArgs) Handles cboS5Font.GotFocus
        ShowToolTip(cboS5Font)
    End Sub

    Private Sub cboS5Image_GotFocus(sender As Object, e As EventArgs) Handles cboS5Image.GotFocus
        ShowToolTip(cboS5Image)
    End Sub

    Private Sub cboS5Ink_GotFocus(sender As Object, e As EventArgs) Handles cboS5Ink.GotFocus
        ShowToolTip(cboS5Ink)
    End Sub

    Private Sub cboS5NdFont_GotFocus(sender As Object, e As EventArgs) Handles cboS5NdFont.GotFocus
        ShowToolTip(cboS5NdFont)
    End Sub

    Private Sub cboS5NdStyle_GotFocus(sender As Object, e As EventArgs) Handles cboS5NdStyle.GotFocus
        ShowToolTip(cboS5NdStyle)
    End Sub

    Private Sub cboS5Paper_GotFocus(sender As Object, e As EventArgs) Handles cboS5Paper.GotFocus
        ShowToolTip(cboS5Paper)
    End Sub

    Private Sub cboS5Style_GotFocus(sender As Object, e As EventArgs) Handles cboS5Style.GotFocus
        ShowToolTip(cboS5Style)
    End Sub

    Private Sub cboS5TmFont_GotFocus(sender As Object, e As EventArgs) Handles cboS5TmFont.GotFocus
        ShowToolTip(cboS5TmFont)
    End Sub

    Private Sub cboS5TmInk_GotFocus(sender As Object, e As EventArgs) Handles cboS5TmInk.GotFocus
        ShowToolTip(cboS5TmInk)
    End Sub

    Private Sub cboS5TmStyle_GotFocus(sender As Object, e As EventArgs) Handles cboS5TmStyle.GotFocus
        ShowToolTip(cboS5TmStyle)
    End Sub

    ''' <summary>
    ''' The numeric up-down handlers cover all five sections, four per section: AmPmSize, NdSize,
    ''' Size and TmSize. That gives twenty handlers, where the combo handlers above cover only
    ''' sections 3 to 5.
    ''' </summary>
    Private Sub nudS1AmPmSize_GotFocus(sender As Object, e As EventArgs) Handles nudS1AmPmSize.GotFocus
        ShowToolTip(nudS1AmPmSize)
    End Sub

    Private Sub nudS1NdSize_GotFocus(sender As Object, e As EventArgs) Handles nudS1NdSize.GotFocus
        ShowToolTip(nudS1NdSize)
    End Sub

    Private Sub nudS1Size_GotFocus(sender As Object, e As EventArgs) Handles nudS1Size.GotFocus
        ShowToolTip(nudS1Size)
    End Sub

    Private Sub nudS1TmSize_GotFocus(sender As Object, e As EventArgs) Handles nudS1TmSize.GotFocus
        ShowToolTip(nudS1TmSize)
    End Sub

    Private Sub nudS2AmPmSize_GotFocus(sender As Object, e As EventArgs) Handles nudS2AmPmSize.GotFocus
        ShowToolTip(nudS2AmPmSize)
    End Sub

    Private Sub nudS2NdSize_GotFocus(sender As Object, e As EventArgs) Handles nudS2NdSize.GotFocus
        ShowToolTip(nudS2NdSize)
    End Sub

    Private Sub nudS2Size_GotFocus(sender As Object, e As EventArgs) Handles nudS2Size.GotFocus
        ShowToolTip(nudS2Size)
    End Sub

    Private Sub nudS2TmSize_GotFocus(sender As Object, e As EventArgs) Handles nudS2TmSize.GotFocus
        ShowToolTip(nudS2TmSize)
    End Sub

    Private Sub nudS3AmPmSize_GotFocus(sender As Object, e As EventArgs) Handles nudS3AmPmSize.GotFocus
        ShowToolTip(nudS3AmPmSize)
    End Sub

    Private Sub nudS3NdSize_GotFocus(sender As Object, e As EventArgs) Handles nudS3NdSize.GotFocus
        ShowToolTip(nudS3NdSize)
    End Sub

    ''' <summary>
    ''' GotFocus fires however focus arrives, whether by Tab, by mouse click or from code that sets
    ''' focus. For example, clicking into nudS3Size raises its GotFocus and calls ShowToolTip with
    ''' nudS3Size, and tabbing onto it does the same.
    ''' </summary>
    Private Sub nudS3Size_GotFocus(sender As Object, e As EventArgs) Handles nudS3Size.GotFocus
        ShowToolTip(nudS3Size)
    End Sub

    Private Sub nudS3TmSize_GotFocus(sender As Object, e As EventArgs) Handles nudS3TmSize.GotFocus
        ShowToolTip(nudS3TmSize)
    End Sub

    Private Sub nudS4AmPmSize_GotFocus(sender As Object, e As EventArgs) Handles nudS4AmPmSize.GotFocus
        ShowToolTip(nudS4AmPmSize)
    End Sub

    Private Sub nudS4NdSize_GotFocus(sender As Object, e As EventArgs) Handles nudS4NdSize.GotFocus
        ShowToolTip(nudS4NdSize)
    End Sub

    Private Sub nudS4Size_GotFocus(sender As Object, e As EventArgs) Handles nudS4Size.GotFocus
        ShowToolTip(nudS4Size)
    End Sub

    Private Sub nudS4TmSize_GotFocus(sender As Object, e As EventArgs) Handles nudS4TmSize.GotFocus
        ShowToolTip(nudS4TmSize)
    End Sub

    Private Sub nudS5AmPmSize_GotFocus(sender As Object, e As EventArgs) Handles nudS5AmPmSize.GotFocus
        ShowToolTip(nudS5AmPmSize)
    End Sub

    Private Sub nudS5NdSize_GotFocus(sender As Object, e As EventArgs) Handles nudS5NdSize.GotFocus
        ShowToolTip(nudS5NdSize)
    End Sub

    Private Sub nudS5Size_GotFocus(sender As Object, e As EventArgs) Handles nudS5Size.GotFocus
        ShowToolTip(nudS5Size)
    End Sub

    ''' <summary>
    ''' As a worked case, moving focus from nudS5Size to nudS5TmSize raises GotFocus only on
    ''' nudS5TmSize. That makes exactly one ShowToolTip call, for nudS5TmSize, and none for the
    ''' control that lost focus.
    ''' </summary>
    Private Sub nudS5TmSize_GotFocus(sender As Object, e As EventArgs) Handles nudS5TmSize.GotFocus
        ShowToolTip(nudS5TmSize)
    End Sub

    ''' <summary>
    ''' Each of the five sections has one Show check box, and each box has its own handler. The five
    ''' handlers are identical apart from the field they pass.
    ''' </summary>
    Private Sub chkS1Show_GotFocus(sender As Object, e As EventArgs) Handles chkS1Show.GotFocus
        ShowToolTip(chkS1Show)
    End Sub

    Private Sub chkS2Show_GotFocus(sender As Object, e As EventArgs) Handles chkS2Show.GotFocus
        ShowToolTip(chkS2Show)
    End Sub

    Private Sub chkS3Show_GotFocus(sender As Object, e As EventArgs) Handles chkS3Show.GotFocus
        ShowToolTip(chkS3Show)
    End Sub

    Private Sub chkS4Show_GotFocus(sender As Object, e As EventArgs) Handles chkS4Show.GotFocus
        ShowToolTip(chkS4Show)
    End Sub

    ''' <summary>
    ''' Section 5's Show check box closes the list. Any control for a further section would need its
    ''' own handler, because no loop or shared handler here covers controls by pattern.
    ''' </summary>
    Private Sub chkS5Show_GotFocus(sender As Object, e As EventArgs) Handles chkS5Show.GotFocus
        ShowToolTip(chkS5Show)
    End Sub

End Class
