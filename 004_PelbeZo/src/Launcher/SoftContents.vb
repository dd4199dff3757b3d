Namespace PelbeZo
''' <summary>
''' PelbeZoが対応するオーサリングソフトの概要を示すクラスです。
''' </summary>
Public Class SoftContents

    ''' <summary>非公開定数 - BELRETO21 Ver6</summary>
    Private Shared ReadOnly NameV6 As String = "BELRETO21 Ver6"
    ''' <summary>非公開定数 - BELRETO21 Ver5</summary>
    Private Shared ReadOnly NameV5 As String = "BELRETO21 Ver5"
    ''' <summary>非公開定数 - BELRETO21 Ver4</summary>
    Private Shared ReadOnly NameV4 As String = "BELRETO21 Ver4"
    ''' <summary>非公開定数 - BELRETO21 Ver3</summary>
    Private Shared ReadOnly NameV3 As String = "BELRETO21 Ver3"
    ''' <summary>非公開定数 - BELRETO LT</summary>
    Private Shared ReadOnly NameLt As String = "BELRETO LT"
    ''' <summary>非公開定数 - expot</summary>
    Private Shared ReadOnly NameExpot As String = "expot"
    ''' <summary>
    ''' ArchiCAD 15, like V6, LT, expot and ArchiCAD 16 and 17, has a name, key and code but is
    ''' left out of the three lists. Only GetVersionOptions knows it, and Check returns -1 for it.
    ''' </summary>
    Private Shared ReadOnly NameArchiCad16 As String = "ArchiCAD 16 64bit"
    Private Shared ReadOnly NameArchiCad15 As String = "ArchiCAD 15"
    Private Shared ReadOnly NameArchiCad17 As String = "ArchiCAD 17"
    ''' <summary>非公開定数 - BELRETO10, BELRETO11, ArchiCAD 23 to 25</summary>
    Private Shared ReadOnly NameRc10 As String = "BELRETO10"
    Private Shared ReadOnly NameRc11 As String = "BELRETO11"
    Private Shared ReadOnly NameArchiCad23 As String = "ArchiCAD 23"
    Private Shared ReadOnly NameArchiCad24 As String = "ArchiCAD 24"
    Private Shared ReadOnly NameArchiCad25 As String = "ArchiCAD 25"

    ''' <summary>非公開定数 - BELRETO21 Ver6の正式レジストリキー</summary>
    Private Shared ReadOnly KeyV6 As String = "BELRETO21.pln.6"
    ''' <summary>非公開定数 - BELRETO21 Ver5の正式レジストリキー</summary>
    Private Shared ReadOnly KeyV5 As String = "BELRETO21.plnFile"
    ''' <summary>非公開定数 - BELRETO21 Ver4の正式レジストリキー</summary>
    Private Shared ReadOnly KeyV4 As String = "BELRETO21.plnFile"
    ''' <summary>非公開定数 - BELRETO21 Ver3の正式レジストリキー</summary>
    Private Shared ReadOnly KeyV3 As String = "BELRETO21.plnFile"
    ''' <summary>非公開定数 - BELRETO LTの正式レジストリキー</summary>
    Private Shared ReadOnly KeyLt As String = "BELRETO LT.plnFile"
    ''' <summary>非公開定数 - expotの正式レジストリキー</summary>
    Private Shared ReadOnly KeyExpot As String = "expot.plnFile"
    Private Shared ReadOnly KeyArchiCad16 As String = "ArchiCAD-64.tpl.16"
    Private Shared ReadOnly KeyArchiCad15 As String = "ArchiCAD.tpl.15"
    Private Shared ReadOnly KeyArchiCad17 As String = "ArchiCAD-64.tpl.17"
    Private Shared ReadOnly KeyRc10 As String = "BELRETO.pln.10"
    Private Shared ReadOnly KeyRc11 As String = "BELRETO.pln.11"
    Private Shared ReadOnly KeyArchiCad23 As String = "ArchiCAD-64.tpl.23"
    Private Shared ReadOnly KeyArchiCad24 As String = "ArchiCAD-64.tpl.24"
    Private Shared ReadOnly KeyArchiCad25 As String = "ArchiCAD-64.tpl.25"
    ''' <summary>非公開定数 - 略称</summary>
    Private Shared ReadOnly CodeV6 As String = "v6"
    Private Shared ReadOnly CodeV5 As String = "v5"
    Private Shared ReadOnly CodeV4 As String = "v4"
    Private Shared ReadOnly CodeV3 As String = "v3"
    Private Shared ReadOnly CodeLt As String = "lt"
    Private Shared ReadOnly CodeExpot As String = "expot"
    Private Shared ReadOnly CodeArchiCad16 As String = "ac16"
    Private Shared ReadOnly CodeArchiCad15 As String = "ac15"
    Private Shared ReadOnly CodeArchiCad17 As String = "ac17"
    Private Shared ReadOnly CodeRc10 As String = "v10"
    Private Shared ReadOnly CodeRc11 As String = "v11"
    Private Shared ReadOnly CodeArchiCad23 As String = "ac23"
    Private Shared ReadOnly CodeArchiCad24 As String = "ac24"
    Private Shared ReadOnly CodeArchiCad25 As String = "ac25"

    ''' <summary>非公開メンバ変数 - 製品名の一覧</summary>
    Private Shared productNames() As String = {NameV3, NameV4, NameV5, NameRc10, NameRc11, NameArchiCad23, NameArchiCad24, NameArchiCad25}
    ''' <summary>非公開メンバ変数 - レジストリキーの一覧</summary>
    Private Shared registryKeys() As String = {KeyV3, KeyV4, KeyV5, KeyRc10, KeyRc11, KeyArchiCad23, KeyArchiCad24, KeyArchiCad25}
    ''' <summary>非公開メンバ変数 - 略称の一覧</summary>
    Private Shared shortCodes() As String = {CodeV3, CodeV4, CodeV5, CodeRc10, CodeRc11, CodeArchiCad23, CodeArchiCad24, CodeArchiCad25}

    ''' <summary>
    ''' 製品名を返します。
    ''' </summary>
    ''' <param name="a">値を取得したい製品の要素番号です。</param>
    ''' <returns>製品名</returns>
    Public Shared Function SOFTNAME(ByVal a As Integer) As String
        ' The name, key and code lists are read with the same index, so they must keep the same
        ' order and length: V3, V4, V5, BELRETO10, BELRETO11, AC23, AC24, AC25. An index outside
        ' 0 to 7 throws.

        Return productNames(a)
    End Function

    ''' <summary>
    ''' 製品のレジストリキーを返します。
    ''' </summary>
    ''' <param name="a">値を取得したい製品の要素番号です。</param>
    ''' <returns>レジストリキー</returns>
    Public Shared Function SOFTREGKEY(ByVal a As Integer) As String
        Return registryKeys(a)
    End Function

    ''' <summary>
    ''' 製品の略称を返します。
    ''' </summary>
    ''' <param name="a">値を取得したい製品の要素番号です。</param>
    ''' <returns>略称</returns>
    Public Shared Function SOFTAPICODE(ByVal a As Integer) As String
        Return shortCodes(a)
    End Function

    ''' <summary>
    ''' PelbeZoが対応するオーサリングソフトの数を返します。
    ''' </summary>
    ''' <returns>対応するオーサリングソフトの数</returns>
    Public ReadOnly Property Count() As Integer
        Get
            ' Counts only the listed products, so ArchiCAD 15 is not included.

        Return productNames.Length
        End Get
    End Property

    ''' <summary>
    ''' メインカテゴリーに対応するサブカテゴリーの一覧を返します。
    ''' </summary>
    ''' <param name="maincategory">オーサリングソフトのカテゴリ名を指定します。</param>
    ''' <returns>サブカテゴリーの一覧</returns>
    Public Function GetVersionOptions(ByVal maincategory As String) As String()

        ' There are five slots. A name that matches none of the cases below returns five Nothing
        ' entries, not an empty array.
        Dim subcategory(4) As String
        'メインカテゴリーは、ここに定義して新規の時にはここも対応させる

        If (maincategory = NameV6) Then
            ' Every list keeps the same five-position layout and ends in "共通". Names are compared
            ' exactly, so a difference in case or spacing falls through to the default.
            subcategory = {"V6", "v6", "LCF", "lcf", "共通"}
        End If

        If (maincategory = NameV5) Then
            subcategory = {"V5", "v5", "PLA", "pla", "共通"}
        End If

        If (maincategory = NameV4) Then

            subcategory = {"V4", "v4", "PLA", "pla", "共通"}

        End If

        If (maincategory = NameV3) Then
            subcategory = {"V3", "v3", "PLA", "pla", "共通"}
        End If

        'BELRETO LTの場合

        If (maincategory = NameLt) Then

            subcategory = {"LT", "lt", "PLA", "pla", "共通"}

        End If

        If (maincategory = NameExpot) Then

            subcategory = {"EXPOT", "expot", "PLA", "pla", "共通"}

        End If


        If (maincategory = NameArchiCad16) Then

            subcategory = {"AC16", "ac16", "AC16", "AC16", "共通"}

        End If

        If (maincategory = NameArchiCad15) Then

            subcategory = {"AC15", "ac15", "AC15", "AC15", "共通"}

        End If

        If (maincategory = NameArchiCad17) Then
            subcategory = {"AC17", "ac17", "AC17", "AC17", "共通"}

        End If

        Return subcategory

    End Function

    ''' <summary>
    ''' カテゴリの中で選択されたオーサリングソフトのレジストリエントリパスが存在するかどうかを返します。
    ''' </summary>
    ''' <param name="maincategory">オーサリングソフトのカテゴリ名を指定します。</param>
    ''' <returns>レジストリエントリが存在する場合は製品のインデックス番号を、存在しない場合は-1を返します。</returns>
    Public Function Check(ByVal maincategory As String) As Integer

        ' IndexOf uses exact, case-sensitive equality, so the name must match a listed product
        ' name character for character.
        Dim index As Integer = Array.IndexOf(Of String)(productNames, maincategory)


        If index > -1 Then
            ' V3, V4 and V5 share one key. For any of them, this only shows that some version
            ' using that key is registered. It cannot tell which version that is.
            Dim r As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey(registryKeys(index), False)

            ' Only ClassesRoot is checked. A missing key makes a listed product return -1, just
            ' like an unknown name.
            If r Is Nothing Then

                index = -1
            Else
                r.Close()

            End If

        End If

        Return index

    End Function

End Class

End Namespace
