' Adds or removes this program's value under the current user's Run key, so Windows starts it at
' logon with the "-autorun" argument. Both methods take the path and value name from AppSettings.
' Errors are rethrown as ApplicationException, prefixed with the name of the operation that
' failed.
Namespace Launcher
''■レジストリ操作関連関数郡を集約するクラス

Public Class RunRegistry

    '起動時実行設定作成
    Public Sub AddStartupEntry()

        Try

            Using regkey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(AppSettings.RunRegistryPath)
                regkey.SetValue(AppSettings.RunValueName, Trim(Application.ExecutablePath) & " -autorun")
            End Using

        Catch ex As System.Exception
            Throw New System.ApplicationException("RUN_RegCreateエラー:" & ex.Message)
        End Try

    End Sub

    '起動時実行設定削除
    Public Sub RemoveStartupEntry()

        Try

            Using regkey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(AppSettings.RunRegistryPath, True)
                ' With False, DeleteValue does not throw when the value is already gone, so
                ' removing the entry twice does nothing.
                regkey.DeleteValue(AppSettings.RunValueName, False)
            End Using

        Catch ex As System.Exception
            Throw New System.ApplicationException("RUN_RegDeleteエラー:" & ex.Message)
        End Try

    End Sub

End Class
End Namespace
