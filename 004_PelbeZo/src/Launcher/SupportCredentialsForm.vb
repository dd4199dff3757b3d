' Collects a support user ID and password and checks them against the support portal's basic-auth
' XML endpoint through AuthClient. It then stores the returned customer fields and the credentials
' in AppSettings and in the current user's registry.
Imports Microsoft.Win32

Namespace Launcher
Partial Public Class SupportCredentialsForm
    Inherits System.Windows.Forms.Form

    Public Sub New()

        InitializeComponent()

    End Sub

    Private Sub FormSupportIdPw_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Pressing Enter triggers OkButton; the fields are prefilled from
        ' AppSettings.ServerAddress and from the trimmed AppSettings.ServerPort after decryption.
        Me.AcceptButton = OkButton
        UserIdBox.Text = AppSettings.ServerAddress
        Dim ii As New StringCipher()
        UserPasswordBox.Text = ii.Decrypt(Trim(AppSettings.ServerPort))
    End Sub

    Private Sub DoRegister(ByVal sender As Object, ByVal e As EventArgs) Handles OkButton.Click

        Dim xns As XNamespace

        ' Names in the empty namespace match unqualified elements in the response.
        xns = XNamespace.Get("")

        Dim ivnSupersessionId As XName = xns.GetName("supersessionId")
        Dim ivnCompanyName As XName = xns.GetName("companyName")
        Dim ivnEndDate As XName = xns.GetName("endDate")

        Dim url As String = "https://www.support-portal.example/my/api/auth/basic.xml"

        Dim ins As XElement

        Dim client As New AuthClient

        client.attribute_id = Trim(UserIdBox.Text)
        client.pass_wd = Trim(UserPasswordBox.Text)

        Try
            ins = client.GetData(url)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "エラー", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return
        End Try

        Try
            ' Customers are ordered by their supersessionId text and each one overwrites
            ' SessionKey and LastCheckedVersion, so the last in string order wins: with "9" and
            ' "10", "10" sorts first and "9" supplies the values; with no customers, both keep
            ' their old values.
            Dim record = From customer In ins.Elements("customer") _
                                Order By customer.Elements(ivnSupersessionId).Value

            For Each customer As XElement In record
                AppSettings.SessionKey = customer.Elements(ivnCompanyName).Value
                AppSettings.LastCheckedVersion = customer.Elements(ivnEndDate).Value
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message, "エラー", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return
        End Try


        ' Settings change before the registry write, so a registry failure returns with them
        ' already changed in memory.
        AppSettings.ServerAddress = Trim(UserIdBox.Text)
        Dim ii As New StringCipher()
        AppSettings.ServerPort = ii.Encrypt(Trim(UserPasswordBox.Text))
        Try
            Using regkey As RegistryKey = _
               Registry.CurrentUser.CreateSubKey(AppSettings.UserRegistryPath)

                regkey.SetValue(AppSettings.UserIdKey, AppSettings.ServerAddress)
                regkey.SetValue(AppSettings.UserPasswordKey, AppSettings.ServerPort)
            End Using

        Catch ex As Exception
            MessageBox.Show(ex.Message, "エラー", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return
        End Try
        ' IsSilentMode is set only after both the check and the save succeed.
        AppSettings.IsSilentMode = True
        Me.Close()
    End Sub
End Class
End Namespace
