' Applies a staged update to the folder this executable sits in. It runs as a single instance and
' refuses to continue while a process with the main program's name is running. It then backs up
' the folder's top-level files and copies the files staged in tmp over the installed ones. Finally
' it deletes the backup, DL and tmp folders, starts the main program and waits for it to exit.
' DeleteDir handles every folder removal.
Imports System.Windows.Forms

Module ModuleMain

    Const TMPDIR As String = "tmp"
    Const BACKUPDIR As String = "backup"
    Const DLDIR As String = "DL"
    Const DLFILE As String = "PelbeZo.zip"
    Const MAINSYSNAME As String = "PelbeZo.exe"
    Const PROCSSNAME As String = "PelbeZo"

    Public Sub Main(ByVal CmdArgs() As String)

        ' Both values come from the running assembly's location, so the update always targets the
        ' folder the updater runs from. ApplicationName is used later to skip the updater's own
        ' file among the staged files.
        Dim tgtdir As String = System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly.Location)
        Dim ApplicationName As String = System.IO.Path.GetFileName(System.Reflection.Assembly.GetExecutingAssembly.Location)

        '多重起動チェック
        Dim cm As Threading.Mutex = New Threading.Mutex(False, Application.ProductName)
        ' A zero timeout makes the check return at once: if another instance already owns the
        ' mutex named after the product name, this one closes its handle and quits.
        If cm.WaitOne(0, False) = False Then
            cm.Close()
            Exit Sub
        End If

        '更新元のソフトが終了するまでの時間(ms)
        Threading.Thread.Sleep(2000)


        '業務システム
        Dim MainSystem As String = System.IO.Path.Combine(tgtdir, MAINSYSNAME)

        '起動中だったら通知して落とす
        If Process.GetProcessesByName(PROCSSNAME).Length > 0 Then
            ' Processes are matched by name without the .exe extension, so any running process
            ' with that name blocks the update, not only one started from this folder.
            MessageBox.Show(MAINSYSNAME & "が起動中の為、更新できません。終了します。", _
                                            "エラー", _
                                            MessageBoxButtons.OK, MessageBoxIcon.Error)
            Application.Exit()
            Exit Sub
        End If

        'backup先をクリア

        Try

            ' Deleting and then recreating the folder means it holds only copies made in this run.
            DeleteDir(tgtdir + "\" + BACKUPDIR)
            System.IO.Directory.CreateDirectory(tgtdir + "\" + BACKUPDIR)

        Catch ex As Exception

            MessageBox.Show(ex.Message, _
                        "エラー", _
                        MessageBoxButtons.OK, MessageBoxIcon.Error)
            Application.Exit()

        End Try


        'backup
        Dim backupFiles As String
        ' Only files directly in the target folder are backed up; subfolders such as tmp, DL and
        ' backup itself are not copied.
        For Each backupFiles In _
            System.IO.Directory.GetFiles(tgtdir, "*", _
            System.IO.SearchOption.TopDirectoryOnly)
            Try
                Dim cSubFileName As String = System.IO.Path.GetFileName(backupFiles)
                System.IO.File.Copy(backupFiles, tgtdir + "\" + BACKUPDIR + "\" + cSubFileName, True)
            Catch ex As Exception
                MessageBox.Show("バックアップ:" + ex.Message, _
                                        "エラー", _
                                        MessageBoxButtons.OK, MessageBoxIcon.Error)
                Application.Exit()
                Exit Sub
            End Try
        Next

        Dim tmpFiles As String
        ' Only top-level files in tmp are applied; subfolders inside tmp are not copied.
        For Each tmpFiles In _
            System.IO.Directory.GetFiles(tgtdir + "\" + TMPDIR, "*", _
                                             System.IO.SearchOption.TopDirectoryOnly)
            Try

                Dim tmpFileName As String = System.IO.Path.GetFileName(tmpFiles)

                '自身(Update.exe)は除く
                If tmpFileName = ApplicationName Then
                Else
                    ' Copying with overwrite replaces the installed file. If one copy fails, the
                    ' loop exits, files copied before it stay replaced, and the backup folder is
                    ' kept.
                    System.IO.File.Copy(tmpFiles, tgtdir + "\" + tmpFileName, True)
                End If
            Catch ex As Exception
                MessageBox.Show("上書き:" + ex.Message, _
                                        "エラー", _
                                        MessageBoxButtons.OK, MessageBoxIcon.Error)
                Application.Exit()
                Exit Sub
            End Try
        Next

        'backup
        Try
            ' The backup is removed only after every staged file has been copied, because each
            ' failed copy exits before this point.
            DeleteDir(tgtdir + "\" + BACKUPDIR)

        Catch ex As Exception

            MessageBox.Show(ex.Message, _
                        "エラー", _
                        MessageBoxButtons.OK, MessageBoxIcon.Error)
            Application.Exit()

        End Try

        'DL
        Try
            ' Removes the download folder after the files have been applied.
            DeleteDir(tgtdir + "\" + DLDIR)

        Catch ex As Exception

            MessageBox.Show(ex.Message, _
                        "エラー", _
                        MessageBoxButtons.OK, MessageBoxIcon.Error)
            Application.Exit()

        End Try

        'tmp
        Try
            ' Removes the staging folder once its files have been copied into place.
            DeleteDir(tgtdir + "\" + TMPDIR)

        Catch ex As Exception

            MessageBox.Show(ex.Message, _
                        "エラー", _
                        MessageBoxButtons.OK, MessageBoxIcon.Error)
            Application.Exit()

        End Try

        Try

            '展開完了
            Dim ExecObj As System.Diagnostics.Process
            ' The main program gets the argument "1". Because this process blocks until it exits,
            ' the updater's mutex stays held for the main program's lifetime.
            ExecObj = System.Diagnostics.Process.Start(MainSystem, "1")
            ExecObj.WaitForExit()

        Catch ex As Exception

            MessageBox.Show(ex.Message, _
                        "エラー", _
                        MessageBoxButtons.OK, MessageBoxIcon.Error)
            Application.Exit()

        End Try

        Application.Exit()

    End Sub

    ''' <summary>
    ''' Does nothing when the folder is absent. Otherwise it deletes the folder and its contents
    ''' permanently, bypassing the recycle bin, shows only error dialogs, and does not throw if the
    ''' user cancels one.
    ''' </summary>
    Public Sub DeleteDir(ByVal path As String)
        'フォルダが存在する場合は削除する
        If System.IO.Directory.Exists(path) Then
            My.Computer.FileSystem.DeleteDirectory(path, _
                Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, _
                Microsoft.VisualBasic.FileIO.RecycleOption.DeletePermanently, _
                Microsoft.VisualBasic.FileIO.UICancelOption.DoNothing)
        End If
    End Sub

End Module
