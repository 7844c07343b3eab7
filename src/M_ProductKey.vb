Imports Microsoft.Win32

Module M_ProductKey

    ''' <summary>
    ''' Sorted-character signature that Func_KeyCheck compares against; a key passes when its
    ''' sixteen checked characters are an arrangement of exactly these characters.
    ''' </summary>
    Private Pub_RootKey As String = "123456679AEGJPSU"
    Private RegPath As String = "HKEY_LOCAL_MACHINE\SOFTWARE\ExifSum"
    Private ValueName As String = "esver10"


    ''' <summary>
    ''' 指定されたIDをレジストリに保存します。
    ''' </summary>
    ''' <param name="KeyID">プロダクトキー</param>

    Public Sub Pub_ProductKey_Store(ByVal KeyID As String)

        Try
            '照合内容をレジストリに保存
            If Func_KeyCheck(KeyID) = True Then

                ' Only keys that pass the check are written, and because the target is
                ' HKEY_LOCAL_MACHINE the write can fail without administrator rights, surfacing as
                ' an ApplicationException.
                My.Computer.Registry.SetValue(RegPath, ValueName, KeyID)

                Pub_ProductFLG = True
            Else
                Pub_ProductFLG = False
            End If

        Catch Exp As Exception
            Throw New ApplicationException(Exp.Message)
        End Try

    End Sub


    ''' <summary>
    ''' レジストリに保存されたIDを照合します。
    ''' </summary>

    Public Sub Pub_ProductKey_Check()

        Dim CheckKey As String

        '照合内容をレジストリから取得
        Try
            ' The "NoData" default is returned when the value is absent, and the next test treats
            ' that as no key registered.
            CheckKey = CType(My.Computer.Registry.GetValue(RegPath, ValueName, "NoData"), String)

            '存在しない場合はプロダクトキー未登録で終了
            If CheckKey = "NoData" Then
                Pub_ProductFLG = False
                Exit Sub
            End If

            If Func_KeyCheck(CheckKey) = True Then
                Pub_ProductFLG = True
            Else
                Pub_ProductFLG = False
            End If

        Catch Exp As Exception
            Throw New ApplicationException(Exp.Message)
        End Try

    End Sub


    ''' <summary>
    ''' プロダクトキーの解析を行います
    ''' </summary>
    ''' <param name="Value">照合対象値</param>
    ''' <returns>True/False</returns>

    Private Function Func_KeyCheck(ByVal Value As String) As Boolean
        Dim i As Integer
        Dim Cnt As Integer
        Dim ConvContents As String
        ' Seventeen slots, indices 0 to 16. Slot 0 is never filled and stays Nothing, so it sorts
        ' to the front and joins as an empty string, leaving only the sixteen copied characters in
        ' the result.
        Dim KeyAry(16) As String
        Dim Confirm As Boolean

        Try
            Cnt = 1
            Confirm = False
            '半角に変換
            ConvContents = StrConv(Value, VbStrConv.Narrow)

            '桁数チェック
            If ConvContents.Length <> 24 Then
                ' A narrowed length other than 24 leaves Confirm False without reading any
                ' characters.
                Exit Try
            End If

            '5の倍数でない場合keyに格納
            For i = 1 To 19
                ' Positions 5, 10 and 15 are skipped, as is everything after 19, so positions 1-4,
                ' 6-9, 11-14 and 16-19 supply sixteen characters; their order doesn't matter
                ' because the array is sorted next.
                If i Mod 5 > 0 Then
                    KeyAry(Cnt) = Mid(ConvContents, i, 1)
                    Cnt = Cnt + 1
                End If
            Next i

            'ソート
            Array.Sort(KeyAry)
            'keyにキーを設定
            ConvContents = String.Join("", KeyAry)
            If Pub_RootKey = ConvContents Then
                Confirm = True
            End If

        Catch Exp As Exception
            ' The underlying exception message is dropped, so callers see only KeySys01.
            Throw New ApplicationException("Error-KeySys01：プロダクトキーの照合時にエラーが発生しました。")
        End Try

        Return Confirm
    End Function

End Module
