' Drives the main form's utility links, record filters and help bar. Each link handler highlights
' its link, switches TabControl1 to the matching tab, fills lblAdDescription through
' Utilities.RichLabel and passes help text to SetTopBar. SetTopBar turns $token$ placeholders in
' that text into clickable ranges on lblTopBar, and lblTopBar_LinkClicked opens the address stored
' on the clicked range. The two filter functions test one record against the operator and value
' picked in lstFilterOper and lstFilterValue. Option Compare Text makes every string comparison in
' this class case-insensitive, which the filters rely on.
Option Compare Text
Imports System.Runtime.InteropServices
Imports Gecko
Imports System.Threading

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents btnBrowseURL As System.Windows.Forms.Button
    Friend WithEvents mnuOpenBackupFolder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuClearClipboard As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnSecureWindow As System.Windows.Forms.Button
    Friend WithEvents mnuCheck4Update As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuWebSite As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents lblAdDescription As System.Windows.Forms.Label
    Friend WithEvents mnuEncryptDatabase As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCloseDB As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnExportRecords As System.Windows.Forms.Button
    Friend WithEvents GeckoWebBrowser1 As GeckoWebBrowser
    Friend WithEvents mnuForum As System.Windows.Forms.ToolStripMenuItem

#Region "Utility Link Button Events"

    Friend WithEvents UtilityTimer As System.Windows.Forms.Timer

    ''' <summary>
    ''' MANAGE NEW RECORDS
    ''' </summary>
    Private Sub LinkLabel3_Click() Handles LinkLabel3.Click
        ' LinkLabel1, 3, 6 and 8 act as one selection group: the clicked link gets ControlDarkDark
        ' and the other three are reset to ControlLightLight, so the previous highlight is
        ' cleared.
        LinkLabel1.BackColor = SystemColors.ControlLightLight
        LinkLabel3.BackColor = SystemColors.ControlDarkDark
        LinkLabel6.BackColor = SystemColors.ControlLightLight
        LinkLabel8.BackColor = SystemColors.ControlLightLight

        ' Unlike the other handlers, this one passes the link map to FormatRichLabel together with
        ' the help text, and calls SetTopBar without links.
        Dim wHelpText = "Hover over each button for more information. Or refer to $help$"
        Dim wAd As String = "$icon$ Manage Records" & vbNewLine & _
                            "$blank_line$" & vbNewLine & _
                            "Use the$bold$Manage Records$bold_end$section to add, update, delete, re-sort, merge, and import/export existing records."

        TabControl1.SelectedTab = tabManageRecs

        Dim wLink As New Dictionary(Of String, String)
        wLink.Add("$help$", "https://help.example/wiki/Manage-Records")
        lblAdDescription.Text = Utilities.RichLabel.FormatRichLabel(wAd, wHelpText, wLink)
        SetTopBar(wHelpText)

    End Sub
    ''' <summary>
    ''' GENERAL SETTINGS
    ''' </summary>
    Private Sub LinkLabel1_Click() Handles LinkLabel1.Click
        LinkLabel1.BackColor = SystemColors.ControlDarkDark
        LinkLabel3.BackColor = SystemColors.ControlLightLight
        LinkLabel6.BackColor = SystemColors.ControlLightLight
        LinkLabel8.BackColor = SystemColors.ControlLightLight

        Dim wHelpText = "Hover over each checkbox for more information. Or refer to $help$"
        Dim wAd As String = "$icon$ General Settings" & vbNewLine & _
                    "$blank_line$" & vbNewLine & _
                    "Customize the application with various user settings available in the"
        ' The description is split into two pieces and both go to FormatRichSubTitle, which
        ' decides how they are joined.
        Dim wAd2 As String = " section."
        Dim wLink As New Dictionary(Of String, String)
        wLink.Add("$help$", "https://help.example/wiki/General-Settings")

        TabControl1.SelectedTab = tabGeneralSettings

        lblAdDescription.Text = Utilities.RichLabel.FormatRichSubTitle(wAd, wAd2)
        SetTopBar(wHelpText, wLink)
    End Sub
    ''' <summary>
    ''' SECURE CLIPBOARD
    ''' </summary>
    Private Sub LinkLabel6_Click() Handles LinkLabel6.Click
        LinkLabel1.BackColor = SystemColors.ControlLightLight
        LinkLabel3.BackColor = SystemColors.ControlLightLight
        LinkLabel6.BackColor = SystemColors.ControlDarkDark
        LinkLabel8.BackColor = SystemColors.ControlLightLight


        Dim wHelpText = "Hover over each button for more information. Or refer to $help$"
        Dim wAd As String = "$icon$ Secure Clipboard" & vbNewLine & _
                    "$blank_line$" & vbNewLine & _
                    "Protect credentials being copied to the clipboard by clearing them after a period of time in the"
        Dim wAd2 As String = " section."

        Dim wLink As New Dictionary(Of String, String)
        wLink.Add("$help$", "https://help.example/wiki/Secure-Clipboard")

        ' Secure Clipboard and Secure Window both open tabGeneralSettings and differ only in the
        ' highlighted link and the text shown.
        TabControl1.SelectedTab = tabGeneralSettings

        lblAdDescription.Text = Utilities.RichLabel.FormatRichSubTitle(wAd, wAd2)
        SetTopBar(wHelpText, wLink)
    End Sub
    ''' <summary>
    ''' SECURE WINDOW
    ''' </summary>
    Private Sub LinkLabel8_Click() Handles LinkLabel8.Click
        LinkLabel1.BackColor = SystemColors.ControlLightLight
        LinkLabel3.BackColor = SystemColors.ControlLightLight
        LinkLabel6.BackColor = SystemColors.ControlLightLight
        LinkLabel8.BackColor = SystemColors.ControlDarkDark

        Dim wHelpText = "Hover over each dropdown, checkbox, or button for more information. Or refer to $help$"
        Dim wAd As String = "$icon$ Secure Window" & vbNewLine & _
                    "$blank_line$" & vbNewLine & _
                    "In cases when PassNGuard may be visible i.e. on a projector, at a meeting, or during a screen share session, this application can be hidden on-demand or automatically using the"
        Dim wAd2 As String = " settings."


        Dim wLink As New Dictionary(Of String, String)
        wLink.Add("$help$", "https://help.example/wiki/Secure-Window")

        TabControl1.SelectedTab = tabGeneralSettings

        lblAdDescription.Text = Utilities.RichLabel.FormatRichSubTitle(wAd, wAd2)
        SetTopBar(wHelpText, wLink)
    End Sub
    ''' <summary>
    ''' AUTO-UPDATE
    ''' </summary>
    Private Sub LinkLabel2_Click() Handles LinkLabel2.Click
        ' LinkLabel2 is not part of the highlighted group, so all four group links are reset to
        ' light and none shows as selected.
        LinkLabel1.BackColor = SystemColors.ControlLightLight
        LinkLabel3.BackColor = SystemColors.ControlLightLight
        LinkLabel6.BackColor = SystemColors.ControlLightLight
        LinkLabel8.BackColor = SystemColors.ControlLightLight


        ' This text has no $token$ and no link map is passed, so the top bar shows no links.
        Dim wHelpText = "Only one update setting is available (on/off), but feel free to consider other great features."
        Dim wAd As String = "$icon$ Auto Upgrade Settings" & vbNewLine & _
                    "$blank_line$" & vbNewLine & _
                    "Upgrades can be configured from the"
        Dim wAd2 As String = "section and the"
        Dim wAd3 As String = "menu item which can be found using the"
        Dim wAd4 As String = "button in the top navigation bar."

        TabControl1.SelectedTab = tabAbout

        ' Four fragments are passed in order, and FormatRichSubTitle joins them.
        lblAdDescription.Text = Utilities.RichLabel.FormatRichSubTitle(wAd, wAd2, wAd3, wAd4)
        SetTopBar(wHelpText)
    End Sub

    ' DATABASE FILTER
    Private Function FilterByFolderName(ByVal Records As KeyValuePair(Of String, ProgramSettings.StoreFormProperties)) As Boolean
        ' Only the first character of FolderName is compared, so FolderName must not be empty.
        ' Under Option Compare Text, FolderName "banking" with EQUALS and value "B" gives True. If
        ' the selected operator matches no case, the function returns the default Boolean, False,
        ' and the record is excluded.
        Select Case lstFilterOper.SelectedItem
            Case frmMainStrings.GREATER_EQUAL
                Return Records.Value.FolderName.Substring(0, 1) >= lstFilterValue.SelectedItem.ToString
            Case frmMainStrings.LESS_EQUAL
                Return Records.Value.FolderName.Substring(0, 1) <= lstFilterValue.SelectedItem.ToString
            Case frmMainStrings.GREATER_THAN
                Return Records.Value.FolderName.Substring(0, 1) > lstFilterValue.SelectedItem.ToString
            Case frmMainStrings.LESS_THAN
                Return Records.Value.FolderName.Substring(0, 1) < lstFilterValue.SelectedItem.ToString
            Case frmMainStrings.EQUALS
                Return Records.Value.FolderName.Substring(0, 1) = lstFilterValue.SelectedItem.ToString
        End Select
    End Function
    Private Function FilterByLastUpdate(ByVal Records As KeyValuePair(Of String, ProgramSettings.StoreFormProperties)) As Boolean

        Select Case lstFilterOper.SelectedItem
            Case frmMainStrings.GREATER_EQUAL
                ' The first ten characters of LastUpdateUTCstr are compared as text, not as dates,
                ' so the string must be at least ten characters long. The order is chronological
                ' only when those characters hold a fixed-width, year-first date. An unmatched
                ' operator returns False.
                Return Records.Value.LastUpdateUTCstr.Substring(0, 10) >= lstFilterValue.SelectedItem.ToString
            Case frmMainStrings.LESS_EQUAL
                Return Records.Value.LastUpdateUTCstr.Substring(0, 10) <= lstFilterValue.SelectedItem.ToString
            Case frmMainStrings.GREATER_THAN
                Return Records.Value.LastUpdateUTCstr.Substring(0, 10) > lstFilterValue.SelectedItem.ToString
            Case frmMainStrings.LESS_THAN
                Return Records.Value.LastUpdateUTCstr.Substring(0, 10) < lstFilterValue.SelectedItem.ToString
            Case frmMainStrings.EQUALS
                Return Records.Value.LastUpdateUTCstr.Substring(0, 10) = lstFilterValue.SelectedItem.ToString
        End Select
    End Function

#End Region

    ''' <summary>
    ''' Shows the help text on the top bar; each link token in it becomes a link to its address.
    ''' </summary>
    Private Sub SetTopBar(text As String, Optional links As Dictionary(Of String, String) = Nothing)
        ' Ranges from the previous call are cleared first, because the new text would not match
        ' their offsets.
        lblTopBar.Links.Clear()
        If links IsNot Nothing Then
            For Each link In links
                ' Only the first occurrence of each token is replaced, and a token missing from
                ' the text is skipped.
                Dim start As Integer = text.IndexOf(link.Key)
                If start < 0 Then Continue For
                ' The token is swapped for its bare word and a link range covers that word. For
                ' "Or refer to $help$", start is 12, the text becomes "Or refer to help" and the
                ' range is 12 with length 4. Length-2 assumes exactly one dollar sign on each side
                ' of the key.
                text = text.Remove(start, link.Key.Length).Insert(start, link.Key.Trim("$"c))
                lblTopBar.Links.Add(start, link.Key.Length - 2, link.Value)
            Next
        End If
        lblTopBar.Text = Utilities.RichLabel.Render(text)
    End Sub

    Private Sub lblTopBar_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lblTopBar.LinkClicked
        ' LinkData holds the address stored by SetTopBar, and Process.Start hands it to the shell,
        ' which opens it with the system's default handler.
        Process.Start(CStr(e.Link.LinkData))
    End Sub

#Region "Backup Frame Objects and Methods"

#End Region

End Class
