Imports System
Imports System.Diagnostics
Imports System.IO
Imports System.IO.Compression
Imports System.Reflection
Imports System.Reflection.Emit
Imports Xunit

''' <summary>
''' Runs Update.exe under Mono in a program folder of its own, and Zip as the program's callers
''' do, with backslash paths (the test run sets MONO_IOMAP=all) in a folder whose name holds a space.
''' </summary>
Public Class UpdateTests
    Implements IDisposable

    Private ReadOnly dir As String = Path.Combine(Path.GetTempPath(), "Update Tests " & Guid.NewGuid().ToString("N"))

    Public Sub New()
        Directory.CreateDirectory(dir)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(dir, True)
    End Sub

    ''' <summary>Writes a PelbeZo.exe into folder that saves the folder it runs from and the arguments it got to argsFile.</summary>
    Private Shared Sub MakeStandIn(ByVal folder As String, ByVal argsFile As String)
        Dim ab As AssemblyBuilder = AppDomain.CurrentDomain.DefineDynamicAssembly(New AssemblyName("PelbeZo"), AssemblyBuilderAccess.Save, folder)
        Dim tb As TypeBuilder = ab.DefineDynamicModule("PelbeZo", "PelbeZo.exe").DefineType("Program")
        Dim main As MethodBuilder = tb.DefineMethod("Main", MethodAttributes.Public Or MethodAttributes.Static, Nothing, {GetType(String())})
        Dim il As ILGenerator = main.GetILGenerator()
        il.Emit(OpCodes.Ldstr, argsFile)
        il.Emit(OpCodes.Call, GetType(AppDomain).GetProperty("CurrentDomain").GetGetMethod())
        il.Emit(OpCodes.Callvirt, GetType(AppDomain).GetProperty("BaseDirectory").GetGetMethod())
        il.Emit(OpCodes.Ldstr, " ")
        il.Emit(OpCodes.Ldarg_0)
        il.Emit(OpCodes.Call, GetType(String).GetMethod("Join", {GetType(String), GetType(String())}))
        il.Emit(OpCodes.Call, GetType(String).GetMethod("Concat", {GetType(String), GetType(String)}))
        il.Emit(OpCodes.Call, GetType(File).GetMethod("WriteAllText", {GetType(String), GetType(String)}))
        il.Emit(OpCodes.Ret)
        tb.CreateType()
        ab.SetEntryPoint(main)
        ab.Save("PelbeZo.exe")
    End Sub

    <Fact>
    Public Sub Update_ReplacesStagedFilesAndRestartsProgram()
        Dim updater As String = dir & "\Update.exe"
        File.Copy(GetType(Zip).Assembly.Location, updater)
        File.WriteAllText(dir & "\PelbeZo.exe", "old")
        File.WriteAllText(dir & "\data.txt", "old")
        Directory.CreateDirectory(dir & "\DL")
        File.WriteAllText(dir & "\DL\PelbeZo.zip", "archive")
        Directory.CreateDirectory(dir & "\tmp")
        File.WriteAllText(dir & "\tmp\data.txt", "new")
        File.WriteAllText(dir & "\tmp\Update.exe", "new")
        MakeStandIn(dir & "\tmp", dir & "\args.txt")

        Using p As Process = Process.Start(New ProcessStartInfo("mono", """" & updater & """") With {.UseShellExecute = False})
            If Not p.WaitForExit(60000) Then p.Kill()
        End Using

        Assert.Equal("new", File.ReadAllText(dir & "\data.txt"))
        Assert.Equal(File.ReadAllBytes(GetType(Zip).Assembly.Location), File.ReadAllBytes(updater))
        Assert.False(Directory.Exists(dir & "\backup"))
        Assert.False(Directory.Exists(dir & "\DL"))
        Assert.False(Directory.Exists(dir & "\tmp"))
        ' Restarted from its own folder, where it finds its DLLs.
        Assert.Equal(Path.Combine(dir, "1"), File.ReadAllText(dir & "\args.txt"))
    End Sub

    <Fact>
    Public Sub ZipExtractArchive_ExtractsArchive()
        Directory.CreateDirectory(dir & "\DL")
        Using archive As New ZipArchive(File.Create(dir & "\DL\PelbeZo.zip"), ZipArchiveMode.Create)
            Using writer As New StreamWriter(archive.CreateEntry("PelbeZo.exe").Open())
                writer.Write("new")
            End Using
        End Using
        Zip.ZipExtractArchive(dir & "\DL\PelbeZo.zip", dir & "\tmp")
        Assert.Equal("new", File.ReadAllText(dir & "\tmp\PelbeZo.exe"))
    End Sub

    <Fact>
    Public Sub ZipExtractArchive_RefusesMissingOrUnknownArchive()
        Dim ex As ApplicationException = Assert.Throws(Of ApplicationException)(Sub() Zip.ZipExtractArchive(dir & "\none.zip", dir & "\tmp"))
        Assert.Equal("書庫ファイルが見つかりません", ex.Message)
        File.WriteAllText(dir & "\text.zip", "not an archive")
        ex = Assert.Throws(Of ApplicationException)(Sub() Zip.ZipExtractArchive(dir & "\text.zip", dir & "\tmp"))
        Assert.Equal("対応書庫ではありません", ex.Message)
    End Sub

End Class
