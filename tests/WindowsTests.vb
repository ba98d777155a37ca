Public Class WindowsTests
    ''' <summary>
    ''' The message box opens with the controls its code uses; its caption menu's Close closes it.
    ''' </summary>
    <Fact>
    Public Sub MessageBoxOpensWithItsControls()
        Dim box = Shown(Of frmMsgBox)()
        For Each part As Control In {box.lblIcon, box.lblBody, box.btn1, box.btn2, box.btn3, box.CaptionM, box.lblTitle, box.btnClose,
                                     box.btnMinimize, box.btnMaximize, box.btnDefaultLocation, box.BorderTL, box.BorderBR, box.CaptionL, box.CaptionR}
            Assert.Same(box, part.FindForm())
            Assert.True(part.Visible)
        Next
        Assert.True(box.lblBody.Width > 0)
        box.CaptionM.ContextMenuStrip.Items("ExitContextMenuItem").PerformClick()
        Assert.True(box.IsDisposed)
    End Sub

    ''' <summary>
    ''' The settings window opens; RenewSkin puts the skin's colours on its keypad, and the
    ''' caption pieces take the hover colour while the pointer is over them; closing disposes its
    ''' components.
    ''' </summary>
    <Fact>
    Public Sub SettingsWindowRenewsItsSkinAndAnswersHover()
        Dim settings = Shown(Of frmSettings)()
        settings.RenewSkin()
        Assert.Equal(SkinManager.Form_BackColor_Activate, settings.NumPadMain.BackColor)
        For Each piece As Control In {settings.CaptionL, settings.CaptionM, settings.CaptionR}
            Raise(piece, "OnMouseEnter", EventArgs.Empty)
            Assert.Equal(ControlPaint.Light(SkinManager.Form_BackColor_Activate), piece.BackColor)
            Raise(piece, "OnMouseLeave", EventArgs.Empty)
            Assert.Equal(SkinManager.Form_BackColor_Activate, piece.BackColor)
        Next
        Dim toolTipDisposed As Boolean
        AddHandler settings.ToolTip1.Disposed, Sub() toolTipDisposed = True
        settings.Close()
        Assert.True(toolTipDisposed)
    End Sub

    ''' <summary>
    ''' The search window opens with its advanced-find panel.
    ''' </summary>
    <Fact>
    Public Sub SearchWindowOpensWithItsAdvancedFindPanel()
        Dim search = Shown(Of frmTest)()
        Assert.True(search.PanelAdvancedFind.Visible)
        For Each field As Control In {search.txtFindTitle, search.txtFindUsername, search.txtFindURL, search.txtFindMemo}
            Assert.Same(search.PanelAdvancedFind, field.Parent)
            Assert.True(field.Visible)
        Next
        search.Close()
    End Sub
End Class
