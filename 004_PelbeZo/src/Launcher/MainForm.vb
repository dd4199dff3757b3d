' Declares the fields and lifetime handling of the launcher's main window, a Windows Forms form
' whose class is split across partial files. Each control the window uses is held in a WithEvents
' field, so handlers written with Handles clauses attach as soon as a control object is assigned
' to that field. Beside the controls sit a few private fields for runtime state, all given fixed
' defaults by field initializers that run before the constructor body. Construction does nothing
' but call InitializeComponent, and teardown goes through the Dispose override, which releases the
' Components container before passing control to the base Form.
Namespace Launcher
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Container for components that must be disposed with the form; Dispose checks it for Nothing,
    ''' so the form can be torn down whether or not anything was ever put in it.
    ''' </summary>
    Private Components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are WithEvents, assigning a new object to one detaches any
    ''' Handles-clause handlers from the old object and attaches them to the new one; replacing a
    ''' control at runtime moves its event wiring with it, while setting a field to Nothing quietly
    ''' stops those handlers firing.
    ''' </summary>
    Friend WithEvents ImageListListView As System.Windows.Forms.ImageList
    Friend WithEvents PictureBoxHeader As System.Windows.Forms.PictureBox
    Friend WithEvents ButtonClose As System.Windows.Forms.Button
    Friend WithEvents ButtonMinimum As System.Windows.Forms.Button
    Friend WithEvents PictureBoxLogo As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxLeftSide As System.Windows.Forms.PictureBox
    Friend WithEvents ButtonAutoup As System.Windows.Forms.Button
    Friend WithEvents ButtonHome As System.Windows.Forms.Button
    Friend WithEvents ButtonDownload As System.Windows.Forms.Button
    ''' <summary>
    ''' A Panel is a container, so hiding one also hides every control inside it, whatever each
    ''' child's own Visible setting says.
    ''' </summary>
    Friend WithEvents PanelAutoUp As System.Windows.Forms.Panel
    Friend WithEvents LabelLimitMsg As System.Windows.Forms.Label
    Friend WithEvents CheckBoxOriLib As System.Windows.Forms.CheckBox
    Friend WithEvents LabelLastUpdate As System.Windows.Forms.Label
    Friend WithEvents ButtonRiyoukiyaku As System.Windows.Forms.Button
    Friend WithEvents GroupBoxNewDataList As System.Windows.Forms.GroupBox
    Friend WithEvents ListViewData As System.Windows.Forms.ListView
    Friend WithEvents ButtonDataUpdate As System.Windows.Forms.Button
    Friend WithEvents ButtonDataChk As System.Windows.Forms.Button
    Friend WithEvents ButtonAllChkOff As System.Windows.Forms.Button
    Friend WithEvents ButtonAllChkOn As System.Windows.Forms.Button
    Friend WithEvents GroupBoxDescription As System.Windows.Forms.GroupBox
    Friend WithEvents RichTextBoxDescription As System.Windows.Forms.RichTextBox
    Friend WithEvents WebBrowserDownload As System.Windows.Forms.WebBrowser
    Friend WithEvents ButtonInquiry As System.Windows.Forms.Button
    Friend WithEvents ButtonShop As System.Windows.Forms.Button
    Friend WithEvents ButtonSysConfig As System.Windows.Forms.Button
    ''' <summary>
    ''' An ImageList serves pictures by index or key; a ListView item that points at this list shows
    ''' a picture only when its index or key exists in the list.
    ''' </summary>
    Friend WithEvents ImageListNewsicon As System.Windows.Forms.ImageList
    Friend WithEvents PanelConfig As System.Windows.Forms.Panel
    Friend WithEvents ButtonLink As System.Windows.Forms.Button
    Friend WithEvents WebBrowserCmn As System.Windows.Forms.WebBrowser
    Friend WithEvents PanelInquiry As System.Windows.Forms.Panel
    Friend WithEvents PanelLink As System.Windows.Forms.Panel
    Friend WithEvents ButtonKeyUpdate As System.Windows.Forms.Button
    Friend WithEvents PanelMenuHeader As System.Windows.Forms.Panel
    Friend WithEvents PanelHome As System.Windows.Forms.Panel
    Friend WithEvents PanelMenu03 As System.Windows.Forms.Panel
    Friend WithEvents LabelInquiry As System.Windows.Forms.Label
    Friend WithEvents PictureBoxInquiry As System.Windows.Forms.PictureBox
    Friend WithEvents PanelMenu04 As System.Windows.Forms.Panel
    Friend WithEvents LabelShop As System.Windows.Forms.Label
    Friend WithEvents PictureBoxShop As System.Windows.Forms.PictureBox
    Friend WithEvents PanelMenu02 As System.Windows.Forms.Panel
    Friend WithEvents LabelDownload As System.Windows.Forms.Label
    Friend WithEvents PictureBoxDownload As System.Windows.Forms.PictureBox
    Friend WithEvents PanelMenu01 As System.Windows.Forms.Panel
    Friend WithEvents LabelAutoup As System.Windows.Forms.Label
    Friend WithEvents PictureBoxAutoup As System.Windows.Forms.PictureBox
    Friend WithEvents PanelUserinfo As System.Windows.Forms.Panel
    Friend WithEvents ButtonIdPw As System.Windows.Forms.Button
    Friend WithEvents LabelSupportId As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents LabelCompanyName As System.Windows.Forms.Label
    Friend WithEvents ListViewNews As System.Windows.Forms.ListView
    ''' <summary>
    ''' A ColumnHeader only appears once it is added to a ListView's Columns collection; the field
    ''' name alone does not tie it to ListViewNews, ListViewEvent or ListViewSupport.
    ''' </summary>
    Friend WithEvents ColumnHeader12 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader22 As System.Windows.Forms.ColumnHeader
    Friend WithEvents PictureBoxTitleimg As System.Windows.Forms.PictureBox
    Friend WithEvents LabelTitle As System.Windows.Forms.Label
    Friend WithEvents LabelDiscri As System.Windows.Forms.Label
    Friend WithEvents PanelKeyUpdate As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox22 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox12 As System.Windows.Forms.PictureBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents ButtonLicenseActivation As System.Windows.Forms.Button
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents Panel32 As System.Windows.Forms.Panel
    Friend WithEvents ButtonConfigNet As System.Windows.Forms.Button
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Panel22 As System.Windows.Forms.Panel
    Friend WithEvents ButtonConfigAutoup As System.Windows.Forms.Button
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents LabelSid As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents ButtonIdPw02 As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents LabelCname As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Panel42 As System.Windows.Forms.Panel
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Panel62 As System.Windows.Forms.Panel
    Friend WithEvents ButtonSmoushikomi As System.Windows.Forms.Button
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Panel52 As System.Windows.Forms.Panel
    Friend WithEvents ButtonShiryo As System.Windows.Forms.Button
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents ButtonSousa As System.Windows.Forms.Button
    Friend WithEvents LabelN As System.Windows.Forms.Label
    Friend WithEvents LabelI As System.Windows.Forms.Label
    Friend WithEvents ListViewEvent As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents LabelE As System.Windows.Forms.Label
    Friend WithEvents ListViewSupport As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader32 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents LabelS As System.Windows.Forms.Label
    Friend WithEvents LabelSmsg As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents LinkLabelWebKeyUpdate As System.Windows.Forms.LinkLabel
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents ButtonBelretoNews As System.Windows.Forms.Button
    Friend WithEvents ButtonSchool As System.Windows.Forms.Button
    Friend WithEvents PanelSchool As System.Windows.Forms.Panel
    Friend WithEvents Panel82 As System.Windows.Forms.Panel
    Friend WithEvents ButtonSclSendai As System.Windows.Forms.Button
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents LabelSclSendai As System.Windows.Forms.Label
    Friend WithEvents Panel72 As System.Windows.Forms.Panel
    Friend WithEvents ButtonSclTokyo As System.Windows.Forms.Button
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents LabelSclTokyo As System.Windows.Forms.Label
    Friend WithEvents Panel122 As System.Windows.Forms.Panel
    Friend WithEvents ButtonPremiumSeminar As System.Windows.Forms.Button
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents LabelPremiumSeminar As System.Windows.Forms.Label
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents ButtonSclFukuoka As System.Windows.Forms.Button
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents LabelSclFukuoka As System.Windows.Forms.Label
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents ButtonSclHiroshima As System.Windows.Forms.Button
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents LabelSclHiroshima As System.Windows.Forms.Label
    Friend WithEvents Panel92 As System.Windows.Forms.Panel
    Friend WithEvents ButtonSclKobe As System.Windows.Forms.Button
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents LabelSclKobe As System.Windows.Forms.Label
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents ButtonSclNagoya As System.Windows.Forms.Button
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents LabelSclNagoya As System.Windows.Forms.Label
    Friend WithEvents PictureBoxKokyakulink As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxEJlink As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxRIKlink As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxPmanlik As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxEGlink As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxDesignlink As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxKurapuralink As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxIPlink As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxEPlink As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxGPlink As System.Windows.Forms.PictureBox
    Friend WithEvents ButtonDlBrForward As System.Windows.Forms.Button
    Friend WithEvents ButtonDlBrBack As System.Windows.Forms.Button
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents ButtonRequest As System.Windows.Forms.Button
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    ''' <summary>
    ''' These two use the custom MouseForwardingWindow type rather than a framework control; because
    ''' they are WithEvents, any Handles clause on them can name only events that type exposes, so
    ''' changing the type can break handler wiring at compile time.
    ''' </summary>
    Friend WithEvents WebBrowserMenuClick As MouseForwardingWindow
    Friend WithEvents WebBrowserMainClick As MouseForwardingWindow

    ''' <summary>
    ''' Set by a field initializer, which runs after the base Form constructor and before the
    ''' constructor body, so it already holds its value when InitializeComponent runs; it is the
    ''' folder of the executing assembly's file, for example X:\Tools\Launcher.exe gives X:\Tools,
    ''' with no trailing separator.
    ''' </summary>
    Private ExecutableDirectory As String = System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly().Location)
    ''' <summary>
    ''' Starts False for every new form and becomes True only when some code assigns it, so any
    ''' check on it made during construction sees False.
    ''' </summary>
    Private IsReady As Boolean = False
    ''' <summary>
    ''' No initializer is given, so this holds the ViewState type's default value until something
    ''' assigns it.
    ''' </summary>
    Private ActiveView As ViewState
    ''' <summary>
    ''' Ten category labels in fixed order, indexed 0 to 9; an index below 0 or above 9 throws
    ''' IndexOutOfRangeException, and reordering the entries changes which label any stored index
    ''' refers to.
    ''' </summary>
    Private Categories As String() = New String() {"新機能", "システム", "ライブラリ", "テンプレート", "テクスチャ", "オリジナル", "ViewSTYLE", "物件管理", "その他", "ArchiCAD"}
    ''' <summary>
    ''' Default text colour; together with SecondaryColor it gives two shades, black and gray, set
    ''' per instance and changeable at runtime because neither field is ReadOnly.
    ''' </summary>
    Private TextColor As Color = Color.Black
    Private SecondaryColor As Color = Color.Gray
    ''' <summary>
    ''' Both this and LastKey start as Nothing rather than an empty string; calling a member such as
    ''' Length on either before the first assignment throws NullReferenceException, while VB's =
    ''' operator treats Nothing as equal to an empty string.
    ''' </summary>
    Private LastMessage As String
    Private LastKey As String
    ''' <summary>
    ''' Nothing until assigned; the Dispose override below does not touch it, so its lifetime is not
    ''' tied to the form's.
    ''' </summary>
    Private ActiveSelection As ProgressDialog
    ''' <summary>
    ''' Point is a structure, so this starts at (0,0) rather than Nothing, and reading it before any
    ''' assignment yields a zero offset.
    ''' </summary>
    Private DragOffset As Point

    ''' <summary>
    ''' Its one step is InitializeComponent; the field initializers above have already run, and the
    ''' control fields stay Nothing until something assigns them, so code that uses a control must
    ''' run after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' With Just My Code enabled, the debugger steps over this method instead of into it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes sure the base Form still releases its handle and child controls
        ' even if Components.Dispose throws; that exception still propagates once the Finally
        ' block has run.
        Try
            ' AndAlso short-circuits, so Components is not read at all when disposing is False,
            ' and a container that is Nothing is skipped instead of causing a
            ' NullReferenceException.
            If disposing AndAlso Components IsNot Nothing Then
                Components.Dispose()
            End If
        Finally
            ' Runs on every path, including after a failure above, so the base class always gets
            ' the same disposing flag this override received.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
End Namespace
