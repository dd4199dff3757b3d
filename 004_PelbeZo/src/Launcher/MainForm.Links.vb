' Drives the launcher's menu hover highlighting and sends link clicks either into the embedded
' ContentBrowser or out through Process.Start. The hover handlers pair each of four menu panels
' with one label and one picture box by their designer Name strings. A panel darkens when the
' pointer enters it and gets its colour back on leave only once the pointer has also left the
' paired children. The in-form link handlers share one sequence: hide FooterPanel and SidePanel,
' pick an address by the sender's Name, navigate, wait until loading completes, then fill-dock
' ContentBrowser and bring it to the front. PreviewBrowser's back and forward buttons are set from
' its history after each document completes.
Imports System.IO

Namespace Launcher
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region "Mouse_関連イベント"
    'マウスが入った
    Private Sub DarkenMenuOnHover(ByVal sender As Object, ByVal e As EventArgs) Handles _
        MenuPanel.MouseEnter, HintLabel.MouseEnter, HelpIconPictureBox.MouseEnter, SettingsPanel.MouseEnter, _
        SubtitleLabel.MouseEnter, ThumbnailPictureBox.MouseEnter, NavigationPanel.MouseEnter, CaptionLabel.MouseEnter, _
        StatusIconPictureBox.MouseEnter, ContentPanel.MouseEnter, FootnoteLabel.MouseEnter, WarningIconPictureBox.MouseEnter
        ' Cases compare the controls' Name property, not their field names, so renaming a control
        ' in the designer drops it from the highlight; a failed cast or an unmatched name does
        ' nothing.
        Try
            Dim ctl As Control = CType(sender, Control)
            Select Case ctl.Name
                Case "Panel_menu01", "PictureBox_Autoup", "Label_Autoup"
                    ' Update before the change flushes any pending paint, and Update after paints
                    ' the new grey (80,80,80) at once rather than at the next idle repaint.
                    ContentPanel.Update()
                    ContentPanel.BackColor = Color.FromArgb(80, 80, 80)
                    ContentPanel.Update()
                Case "Panel_menu02", "PictureBox_Download", "Label_Download"
                    NavigationPanel.Update()
                    NavigationPanel.BackColor = Color.FromArgb(80, 80, 80)
                    NavigationPanel.Update()
                Case "Panel_menu03", "PictureBox_Inquiry", "Label_Inquiry"
                    MenuPanel.Update()
                    MenuPanel.BackColor = Color.FromArgb(80, 80, 80)
                    MenuPanel.Update()
                Case "Panel_menu04", "PictureBox_Shop", "Label_Shop"
                    SettingsPanel.Update()
                    SettingsPanel.BackColor = Color.FromArgb(80, 80, 80)
                    SettingsPanel.Update()

            End Select
        Catch ex As Exception
        End Try
    End Sub
    'マウスが外れた
    Private Sub UpdateMenuPanelColor(ByVal sender As Object, ByVal e As EventArgs) Handles _
        MenuPanel.MouseLeave, SettingsPanel.MouseLeave, NavigationPanel.MouseLeave, ContentPanel.MouseLeave
        ' Moving from a panel onto its own child label or picture box raises the panel's
        ' MouseLeave, so the paired children are checked before the colour is restored.
        Try
            ' A sender that is not a Panel throws on this cast, and the swallowed exception leaves
            ' the colour unchanged.
            Dim pn As Panel = CType(sender, Panel)
            ' The defaults match the Panel_menu01 pair, so a panel whose Name matches no case is
            ' tested against these two controls.
            Dim lb As Control = FootnoteLabel
            Dim pic As Control = WarningIconPictureBox
            Select Case pn.Name
                Case "Panel_menu01"
                    lb = FootnoteLabel
                    pic = WarningIconPictureBox
                Case "Panel_menu02"
                    lb = CaptionLabel
                    pic = StatusIconPictureBox
                Case "Panel_menu03"
                    lb = HintLabel
                    pic = HelpIconPictureBox
                Case "Panel_menu04"
                    lb = SubtitleLabel
                    pic = ThumbnailPictureBox
            End Select

            If (IsMouseOver(pic) = True) Then
                Exit Sub
            ElseIf (IsMouseOver(lb) = True) Then
                Exit Sub
            End If

            ' The resting colour (132,140,140) comes back only when neither paired child is under
            ' the pointer.
            pn.BackColor = Color.FromArgb(132, 140, 140)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Converts the screen-coordinate MousePosition to the control's client coordinates and tests
    ''' it against the client area; e.g. a client origin at screen (100,200), size 50x20 and a
    ''' pointer at (120,210) give client point (20,10), which is inside.
    ''' </summary>
    Private Function IsMouseOver(ctl As Control) As Boolean
        Return ctl.ClientRectangle.Contains(ctl.PointToClient(MousePosition))
    End Function
#End Region

    Private Sub OpenSupportLink(ByVal sender As Object, ByVal e As EventArgs) Handles Button_sousa.Click, Button_shiryo.Click, Button_smoushikomi.Click, Button_request.Click
        Dim btn As System.Windows.Forms.Button = CType(sender, Button)
        Dim urladdress As String = ""

        ' The footer and side panels are hidden before navigation and are not shown again by this
        ' handler.
        Me.FooterPanel.Visible = False
        Me.SidePanel.Visible = False
        Select Case btn.Name
            Case "Button_sousa"
                urladdress = "https://www.support-portal.example/my/inquiry/"
            Case "Button_shiryo"
                urladdress = "https://www.vendor-corp.example/request/form/pgdmailform.cgi"
            Case "Button_smoushikomi"
                urladdress = "http://www.user-portal.example/inquiries/index/00039"
            Case "Button_request"
                urladdress = "http://www.user-portal.example/inquiries/index/00004"
        End Select
        ' Navigate returns before the page loads, so the loop pumps messages with
        ' Application.DoEvents until ReadyState is Complete; the form stays responsive, but other
        ' handlers, including another click on these buttons, can run inside this wait.
        ContentBrowser.Navigate(urladdress)
        While ContentBrowser.ReadyState <> WebBrowserReadyState.Complete
            Application.DoEvents()
        End While
        ' Only this page gets a field prefilled: the first element named campany receives
        ' ErrorLabel.Text, which needs the completed document from the wait above; a missing
        ' element or document throws and is ignored.
        If btn.Name = "Button_shiryo" Then
            Try
                ContentBrowser.Document.All.GetElementsByName("campany")(0).InnerText = ErrorLabel.Text
            Catch ex As Exception

            End Try

        End If
        ' The browser is fill-docked and raised over the other controls only after loading, so the
        ' earlier view stays visible during the wait.
        ContentBrowser.Dock = DockStyle.Fill
        ContentBrowser.Visible = True
        ContentBrowser.BringToFront()
    End Sub

    Private Sub OpenProductSite(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles belretoLink.LinkClicked
        ' Opens the address through Process.Start, outside the form, unlike the handlers that use
        ' ContentBrowser.
        System.Diagnostics.Process.Start("http://www.vendor-corp.example/wibuv6/")
    End Sub

    Private Sub OpenLicenseText(ByVal sender As Object, ByVal e As EventArgs) Handles LabelK_license.Click
        System.Diagnostics.Process.Start("http://www.support-portal.example/license/License.txt")
    End Sub

    Private Sub LaunchLicenseActivation(ByVal sender As Object, ByVal e As EventArgs) Handles LabelK_Licénce.Click

        ' The path is ExecutableDirectory plus a fixed subfolder and file; a missing file shows a
        ' message without a start attempt, and a start that throws shows the exception's message.
        If File.Exists(ExecutableDirectory & "\LicenseActivation\GRAPHISOFT License Activation.exe") Then
            Try
                Dim mp = Process.Start(ExecutableDirectory & "\LicenseActivation\GRAPHISOFT License Activation.exe")
            Catch ex As Exception
                MessageBox.Show(ex.Message, "エラー", MessageBoxButtons.OK, MessageBoxIcon.Hand)
            End Try
        Else
            MessageBox.Show("ライセンスアクティベーションに必要なファイルがありません。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End If
    End Sub

    Private Sub OpenBelreToPage(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BelretoFormLink.Click
        System.Diagnostics.Process.Start("http://www.vendor-corp.example/products/cad/index.html")
    End Sub

    ''' <summary>
    ''' Uses the same city-to-address table as OpenSeminarLabelPage, keyed by button Names; the two
    ''' must change together so a button and its label open the same page.
    ''' </summary>
    Private Sub OpenSeminarButtonPage(sender As Object, e As EventArgs) Handles Button_SclTokyo.Click, Button_SclSendai.Click, Button_SclNagoya.Click, Button_SclKobe.Click, _
        Button_SclHiroshima.Click, Button_SclFukuoka.Click, Button_PremiumSeminar.Click
        Dim btn As System.Windows.Forms.Button = CType(sender, Button)
        Dim urladdress As String = ""

        Me.FooterPanel.Visible = False
        Me.SidePanel.Visible = False

        ' Unlike OpenSupportLink, the seminar handlers also hide Panel1 before navigating.
        Panel1.Visible = False
        Select Case btn.Name
            Case "Button_SclTokyo"
                urladdress = "http://www.user-portal.example/infos/index/00006"
            Case "Button_SclSendai"
                urladdress = "http://www.user-portal.example/infos/index/00009"
            Case "Button_SclNagoya"
                urladdress = "http://www.user-portal.example/infos/index/00013"
            Case "Button_SclKobe"
                urladdress = "http://www.user-portal.example/infos/index/00016"
            Case "Button_SclHiroshima"
                urladdress = "http://www.user-portal.example/infos/index/00019"
            Case "Button_SclFukuoka"
                urladdress = "http://www.user-portal.example/infos/index/00052"
            Case "Button_PremiumSeminar"
                urladdress = "http://www.user-portal.example/infos/index/00038"
        End Select

        ' The same DoEvents wait as in OpenSupportLink; no field is filled here, so the wait only
        ' holds back showing the browser until the page is complete.
        ContentBrowser.Navigate(urladdress)
        While ContentBrowser.ReadyState <> WebBrowserReadyState.Complete
            Application.DoEvents()
        End While

        ContentBrowser.Dock = DockStyle.Fill
        ContentBrowser.Visible = True
        ContentBrowser.BringToFront()
    End Sub

    ''' <summary>
    ''' Label counterpart of OpenSeminarButtonPage, with an identical flow and address table keyed
    ''' by label Names.
    ''' </summary>
    Private Sub OpenSeminarLabelPage(sender As Object, e As EventArgs) Handles Label_SclTokyo.Click, _
        Label_SclSendai.Click, Label_SclNagoya.Click, Label_SclKobe.Click, Label_SclHiroshima.Click, Label_SclFukuoka.Click, Label_PremiumSeminar.Click
        Dim lb As System.Windows.Forms.Label = CType(sender, Label)
        Dim urladdress As String = ""

        Me.FooterPanel.Visible = False
        Me.SidePanel.Visible = False

        Panel1.Visible = False
        Select Case lb.Name
            Case "Label_SclTokyo"
                urladdress = "http://www.user-portal.example/infos/index/00006"
            Case "Label_SclSendai"
                urladdress = "http://www.user-portal.example/infos/index/00009"
            Case "Label_SclNagoya"
                urladdress = "http://www.user-portal.example/infos/index/00013"
            Case "Label_SclKobe"
                urladdress = "http://www.user-portal.example/infos/index/00016"
            Case "Label_SclHiroshima"
                urladdress = "http://www.user-portal.example/infos/index/00019"
            Case "Label_SclFukuoka"
                urladdress = "http://www.user-portal.example/infos/index/00052"
            Case "Label_PremiumSeminar"
                urladdress = "http://www.user-portal.example/infos/index/00038"
        End Select

        ContentBrowser.Navigate(urladdress)
        While ContentBrowser.ReadyState <> WebBrowserReadyState.Complete
            Application.DoEvents()
        End While

        ContentBrowser.Dock = DockStyle.Fill
        ContentBrowser.Visible = True
        ContentBrowser.BringToFront()
    End Sub

    ''' <summary>
    ''' Each of the ten picture boxes maps to one external address, which goes to Process.Start;
    ''' ContentBrowser is not involved.
    ''' </summary>
    Private Sub OpenPartnerLink(ByVal sender As Object, ByVal e As EventArgs) Handles PictureBox_Kokyakulink.Click, PictureBox_Designlink.Click, _
        PictureBox_Pmanlik.Click, PictureBox_EPlink.Click, PictureBox_RIKlink.Click, PictureBox_Kurapuralink.Click, _
        PictureBox_IPlink.Click, PictureBox_GPlink.Click, PictureBox_EJlink.Click, PictureBox_EGlink.Click
        Dim pic As System.Windows.Forms.PictureBox
        Dim url As String = ""
        pic = CType(sender, PictureBox)
        Select Case pic.Name
            Case "PictureBox_RIKlink"
                url = "http://www.vendor-corp.example/"
            Case "PictureBox_Kokyakulink"
                url = "http://www.customer-mat.example/"
            Case "PictureBox_EJlink"
                url = "http://www.exterior-jobs.example/"
            Case "PictureBox_GPlink"
                url = "http://www.garden-portal.example/"
            Case "PictureBox_EPlink"
                url = "http://www.exterior-products.example/"
            Case "PictureBox_IPlink"
                url = "http://www.interior-items.example/"
            Case "PictureBox_Kurapuralink"
                url = "http://www.cloud-plaza.example/"
            Case "PictureBox_Designlink"
                url = "http://www.design-studio.example/"
            Case "PictureBox_EGlink"
                url = "http://www.exterior-group.example/"
            Case "PictureBox_Pmanlik"
                url = "http://www.personnel-match.example/"
        End Select
        System.Diagnostics.Process.Start(url)
    End Sub

    Private Sub UpdateNavigationButtons(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles PreviewBrowser.DocumentCompleted
        ' Exact string equality is used, so a query string, a fragment or a missing trailing slash
        ' makes the page count as ordinary and shows the buttons.
        If PreviewBrowser.Url.ToString() = "https://www.support-portal.example/my/login" _
            Or PreviewBrowser.Url.ToString() = "https://www.support-portal.example/my/support/" Then
            ' On these two pages both history buttons are disabled and also hidden.
            CommandButton13.Enabled = False
            CommandButton12.Enabled = False
            CommandButton13.Visible = False
            CommandButton12.Visible = False
        Else
            ' On every other page the buttons are shown, and each is enabled from CanGoBack or
            ' CanGoForward as they stand when this document completes.
            CommandButton13.Enabled = PreviewBrowser.CanGoBack
            CommandButton12.Enabled = PreviewBrowser.CanGoForward
            CommandButton13.Visible = True
            CommandButton12.Visible = True
        End If
    End Sub

    Private Sub NavigateBack(sender As Object, e As EventArgs) Handles CommandButton13.Click
        ' Checked again at click time, because Enabled was set at the last DocumentCompleted and
        ' the history may have changed since then.
        If PreviewBrowser.CanGoBack Then
            PreviewBrowser.GoBack()
        End If
    End Sub

    Private Sub NavigateForward(sender As Object, e As EventArgs) Handles CommandButton12.Click
        If PreviewBrowser.CanGoForward Then
            PreviewBrowser.GoForward()
        End If
    End Sub

    Private Delegate Function ObjectProvider() As Object
    Private Delegate Function IntPredicate(value As Integer) As Boolean
    Private Delegate Function IntPairStringFactory(first As Integer, second As Integer) As String
    Private Delegate Function IntStringFactory(value As Integer) As String
    Private Delegate Sub VoidAction()

End Class
End Namespace
