Imports System.Reflection
Imports Microsoft.Win32

Namespace Launcher
''' <summary>
''' WebBrowserコントロールの表示モードを設定するクラスです。
''' </summary>
Public Class BrowserEmulationSetter

    ''' <summary>
    ''' IEのバージョンに応じたFEATURE_BROWSER_EMULATIONの値を、実行中のアプリケーションに対して設定します。
    ''' </summary>
    ''' <param name="version">IEのバージョン文字列</param>
    Public Sub SetEmulationVersion(ByVal version As String)

        Dim keyPath As String
        Dim target As Integer
        ' A version string shorter than two characters makes Substring throw. Only the first two
        ' characters are compared; for example, "11.0.9600" gives "11" and writes 11001.
        Dim ver As String = version.Substring(0, 2)
        Dim exePath As String
        Select Case ver

            Case "7."
                target = 7000
            Case "8."
                target = 8888
            Case "9."
                target = 9999
            Case "10"
                target = 10001
            Case "11"
                target = 11001
            Case Else
                target = 8888
        End Select

        keyPath = ""
        Try
            keyPath = "SOFTWARE\Microsoft\Internet Explorer\MAIN\FeatureControl\FEATURE_BROWSER_EMULATION"
        Catch
            keyPath = ""
        End Try

        If keyPath <> "" Then
            exePath = Assembly.GetExecutingAssembly().Location
            Try
                ' CreateSubKey opens the key or creates it under HKCU, so only the current user is
                ' affected.
                Using key As RegistryKey = Registry.CurrentUser.CreateSubKey(keyPath)
                    ' The value name is the file name of the assembly holding this code; for
                    ' example, C:\App\Launcher.exe gives Launcher.exe. The Integer is stored as a
                    ' DWORD, and errors are swallowed.
                    key.SetValue(IO.Path.GetFileName(exePath), target)
                End Using
            Catch
            End Try
        End If

    End Sub

End Class
End Namespace
