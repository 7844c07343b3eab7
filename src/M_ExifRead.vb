Imports System.Data.OleDb

Module M_ExifRead

    '集計データに書き込むExif情報の列（Func_ExifValuesの値と同じ順）
    Private ReadOnly ExifColumns() As String = _
        {"ShootDateTime", "ShootTime", "Maker", "Model", "LensInfo", _
         "ExposureProgram", "ExposureProgramDisp", "ExposureMode", "ExposureModeDisp", _
         "FocalLength", "FocalLengthDisp", "FValue", "FValueDsip", "ShutterSpeed", "ShutterSpeedDisp", _
         "ISO", "ISODisp", "ExifVersion", "Orientetion", "ExposureViasValue", "ExposureViasValueDisp"}

    ''' <summary>
    ''' Indexed directly by the Short code from the tag: ExposureProgramName covers codes 0 to 8 and
    ''' ExposureModeName codes 0 to 2; a code outside its range gets Pub_NothingData.
    ''' </summary>
    Private ReadOnly ExposureProgramName() As String = _
        {"未定義", "マニュアル", "プログラムAE", "絞り優先AE", "シャッター優先AE", _
         "クリエイティブプログラム", "アクションプログラム", "ポートレートモード", "風景モード"}

    Private ReadOnly ExposureModeName() As String = {"オート露出", "マニュアル露出", "オートブラケット"}


    ''' <summary>
    ''' Pub_FileListのファイルのExif情報を1つのトランザクションで集計データに読み込みます。
    ''' Pub_ExifReadingModeが"NEW"のときは、読込の前に集計データを空にします。
    ''' </summary>
    ''' <param name="DsResult">結果（"Commit"、"Overlap1"、"Overlap2"の表を追加）</param>
    ''' <param name="AryError">エラー終了したファイル（パスと理由）</param>

    Public Sub Pub_ExifRead(ByVal DsResult As DataSet, ByVal AryError As ArrayList)

        Dim Trn As OleDbTransaction = Nothing
        Dim DBCmd As OleDbCommand
        Dim TblCommit As DataTable = DsResult.Tables.Add("Commit")
        Dim TblOverlap1 As DataTable = DsResult.Tables.Add("Overlap1")
        Dim TblOverlap2 As DataTable = DsResult.Tables.Add("Overlap2")
        Dim FilePath As String
        Dim PicDir As String
        Dim PicName As String
        Dim Values() As Object
        ' With 21 Exif columns this builds 23 ? placeholders, two for PicDir and PicName and one
        ' per column, all bound by position in the order the parameters are added.
        Dim InsertSQL As String = "INSERT INTO T_ShootInfo (PicDir, PicName, " & String.Join(", ", ExifColumns) & ") VALUES (?, ?" _
                                  & String.Concat(Enumerable.Repeat(", ?", ExifColumns.Length)) & ")"
        Dim ErrContent As String = ""

        For Each Tbl As DataTable In DsResult.Tables
            Tbl.Columns.Add("FileName", GetType(String))
        Next

        Try
            Trn = Pub_con.BeginTransaction()
            DBCmd = Pub_con.CreateCommand()
            DBCmd.Transaction = Trn

            ' The delete runs inside the same transaction, so a failure later in the batch rolls
            ' it back and the old rows survive.
            If Pub_ExifReadingMode = "NEW" Then
                DBCmd.CommandText = "DELETE FROM T_ShootInfo"
                DBCmd.ExecuteNonQuery()
            End If

            For Each FilePath In Pub_FileList

                PicDir = IO.Path.GetDirectoryName(FilePath)
                PicName = IO.Path.GetFileName(FilePath)

                '同じフォルダ・ファイル名が集計済み
                DBCmd.Parameters.Clear()
                ' Parameters are cleared and re-added before every query because the ?
                ' placeholders bind by position; leftovers from an earlier query would shift every
                ' value.
                DBCmd.Parameters.AddWithValue("@PicDir", PicDir)
                DBCmd.Parameters.AddWithValue("@PicName", PicName)
                ' VB_DCountTrn receives DBCmd, carrying the transaction and the two values; a
                ' match goes to Overlap1 without opening the file.
                If VB_DCountTrn("*", "T_ShootInfo", "PicDir = ? AND PicName = ?", DBCmd) > 0 Then
                    TblOverlap1.Rows.Add(FilePath)
                    Continue For
                End If

                Values = Func_ExifValues(FilePath, ErrContent)
                ' An unreadable file, or one without a parseable shooting date, goes to AryError
                ' as path：reason and the loop moves on without aborting the batch.
                If Values Is Nothing Then
                    AryError.Add(FilePath & "：" & ErrContent)
                    Continue For
                End If

                '同じ撮影（撮影日時・メーカー・機種）が別のパスで集計済み
                DBCmd.Parameters.Clear()
                ' Values(0), Values(2) and Values(3) are ShootDateTime, Maker and Model in
                ' ExifColumns order; rows written earlier in this transaction also count as
                ' matches.
                DBCmd.Parameters.AddWithValue("@ShootDateTime", Values(0))
                DBCmd.Parameters.AddWithValue("@Maker", Values(2))
                DBCmd.Parameters.AddWithValue("@Model", Values(3))
                If VB_DCountTrn("*", "T_ShootInfo", "ShootDateTime = ? AND Maker = ? AND Model = ?", DBCmd) > 0 Then
                    TblOverlap2.Rows.Add(FilePath)
                    Continue For
                End If

                DBCmd.Parameters.Clear()
                DBCmd.CommandText = InsertSQL
                DBCmd.Parameters.AddWithValue("@PicDir", PicDir)
                DBCmd.Parameters.AddWithValue("@PicName", PicName)
                For Each Value As Object In Values
                    DBCmd.Parameters.AddWithValue("@Value", Value)
                Next
                DBCmd.ExecuteNonQuery()

                TblCommit.Rows.Add(FilePath)
            Next

            Trn.Commit()

        Catch Exp As Exception
            ' Rows already placed in the result tables stay there when a later exception rolls
            ' back, but the caller discards DsResult on failure.
            If Trn IsNot Nothing Then Trn.Rollback()
            Throw New System.ApplicationException("Error-Exr01：Exif情報の読込に失敗しました。" + vbCrLf _
                                                  & Exp.Message)
        End Try

    End Sub


    ''' <summary>
    ''' ファイルのExif情報をExifColumnsの順に返します。読めないときはNothingを返し、理由をErrContentに設定します。
    ''' </summary>

    Private Function Func_ExifValues(ByVal FilePath As String, ByRef ErrContent As String) As Object()

        Dim Tags As New Dictionary(Of Integer, Byte())
        Dim ShootDateTime As Date
        Dim Num As Long
        Dim Den As Long
        Dim Swap As Boolean = False
        Dim Unit As Integer

        Try
            'MonoのlibgdiplusはファイルのバイトオーダーのままPropertyItemの値を渡すため、ビッグエンディアン（"MM"）は単位ごとに反転
            If Type.GetType("Mono.Runtime") IsNot Nothing Then
                ' Mid is 1-based, so Mid(Head, Pos + 7, 2) takes the two characters right after
                ' the six-character marker, e.g. 0-based positions 26 and 27 when Pos is 20.
                Dim Head As String = System.Text.Encoding.ASCII.GetString(IO.File.ReadAllBytes(FilePath))
                Dim Pos As Integer = Head.IndexOf("Exif" & vbNullChar & vbNullChar, StringComparison.Ordinal)
                Swap = Pos >= 0 AndAlso Mid(Head, Pos + 7, 2) = "MM"
            End If
            Using Img As Image = Image.FromFile(FilePath)
                For Each Item As Imaging.PropertyItem In Img.PropertyItems
                    Dim Value() As Byte = Item.Value
                    ' Unit is the byte width to reverse: 2 for type 3, 4 for types 4, 5, 9 and 10,
                    ' and 0, meaning no swap, for any other type.
                    Unit = If(Item.Type = 3, 2, If({4, 5, 9, 10}.Contains(Item.Type), 4, 0))
                    If Swap And Unit > 0 Then
                        ' Each unit is reversed on its own, so an 8-byte value with Unit 4 has
                        ' bytes 0-3 and 4-7 reversed separately, keeping the two halves
                        ' Func_Rational reads.
                        For i As Integer = 0 To Value.Length - Unit Step Unit
                            Array.Reverse(Value, i, Unit)
                        Next
                    End If
                    Tags(Item.Id) = Value
                Next
            End Using
        Catch Exp As Exception
            ' Any failure to read the file on Mono, or to open or decode the image, ends here with
            ' one generic reason.
            ErrContent = "画像ファイルとして読み込めません。"
            Return Nothing
        End Try

        ' The date tag must exist and parse exactly as yyyy:MM:dd HH:mm:ss after trimming; without
        ' it the file is rejected.
        If Not Tags.ContainsKey(&H9003) OrElse _
           Not Date.TryParseExact(Func_Ascii(Tags(&H9003)), "yyyy:MM:dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture, _
                                  Globalization.DateTimeStyles.None, ShootDateTime) Then
            ErrContent = "Exifの撮影日時がありません。"
            Return Nothing
        End If

        Dim Values As New List(Of Object)
        Values.Add(ShootDateTime)
        Values.Add(ShootDateTime.ToString("HH"))
        Values.Add(Func_Text(Tags, &H10F))
        Values.Add(Func_Text(Tags, &H110))
        Values.Add(Func_Text(Tags, &HA434))

        ' Each tag adds two values: the raw code, or DBNull when the tag is absent, then its name
        ' from the matching array.
        For Each Tag As Integer In {&H8822, &HA402}
            Dim Names() As String = If(Tag = &H8822, ExposureProgramName, ExposureModeName)
            If Tags.ContainsKey(Tag) Then
                Dim Code As Short = BitConverter.ToInt16(Tags(Tag), 0)
                Values.Add(Code)
                ' Reads the first two bytes as a signed Short, so a code of 9 for the program tag
                ' is past its 9 names and gets Pub_NothingData.
                Values.Add(If(Code >= 0 And Code < Names.Length, Names(Code), Pub_NothingData))
            Else
                Values.Add(DBNull.Value)
                Values.Add(Pub_NothingData)
            End If
        Next

        If Func_Rational(Tags, &H920A, Num, Den) Then
            ' Math.Round rounds halves to even, so 183/10 stores 18 and shows "18mm", while 185/10
            ' also gives 18.
            Values.Add(CInt(Math.Round(Num / Den)))
            Values.Add(CInt(Math.Round(Num / Den)) & "mm")
        Else
            Values.Add(DBNull.Value)
            Values.Add(Pub_NothingData)
        End If

        'F値は10倍の整数で保存（F2.8 → 28）
        If Func_Rational(Tags, &H829D, Num, Den) Then
            Values.Add(CInt(Math.Round(Num / Den * 10)))
            Values.Add("F" & Math.Round(Num / Den, 1))
        Else
            Values.Add(DBNull.Value)
            Values.Add(Pub_NothingData)
        End If

        If Func_Rational(Tags, &H829A, Num, Den) Then
            ' Stored as seconds, e.g. 1/250 gives 0.004; the display text comes from
            ' Pub_ShutterSpeedConv with the unreduced numerator and denominator.
            Values.Add(Num / Den)
            Values.Add(Pub_ShutterSpeedConv(CInt(Num), CInt(Den)))
        Else
            Values.Add(DBNull.Value)
            Values.Add(Pub_NothingData)
        End If

        If Tags.ContainsKey(&H8827) Then
            Values.Add(CInt(BitConverter.ToUInt16(Tags(&H8827), 0)))
            Values.Add("ISO" & BitConverter.ToUInt16(Tags(&H8827), 0))
        Else
            Values.Add(DBNull.Value)
            Values.Add(Pub_NothingData)
        End If

        Values.Add(Func_Text(Tags, &H9000))
        Values.Add(If(Tags.ContainsKey(&H112), CStr(BitConverter.ToUInt16(Tags(&H112), 0)), Pub_NothingData))

        If Func_Rational(Tags, &H9204, Num, Den) Then
            Values.Add(Num / Den)
            ' The format signs non-zero values and gives a bare 0 for zero: -2/3 shows "-0.7EV",
            ' 1/3 "+0.3EV", 0/1 "0EV".
            Values.Add(Format(Num / Den, "+0.0;-0.0;0") & "EV")
        Else
            Values.Add(DBNull.Value)
            Values.Add(Pub_NothingData)
        End If

        Return Values.ToArray()

    End Function


    '文字列のタグ（無いときはPub_NothingData）
    Private Function Func_Text(ByVal Tags As Dictionary(Of Integer, Byte()), ByVal Tag As Integer) As String
        If Not Tags.ContainsKey(Tag) Then Return Pub_NothingData
        Dim Value As String = Func_Ascii(Tags(Tag))
        Return If(Value.Length = 0, Pub_NothingData, Value)
    End Function

    Private Function Func_Ascii(ByVal Value() As Byte) As String
        ' Trailing NUL padding is removed first, then surrounding spaces; bytes outside ASCII
        ' decode as '?'.
        Return System.Text.Encoding.ASCII.GetString(Value).TrimEnd(ChrW(0)).Trim()
    End Function

    '分数のタグ（0x9204だけ符号付き）
    Private Function Func_Rational(ByVal Tags As Dictionary(Of Integer, Byte()), ByVal Tag As Integer, _
                                   ByRef Num As Long, ByRef Den As Long) As Boolean
        If Not Tags.ContainsKey(Tag) Then Return False
        If Tag = &H9204 Then
            Num = BitConverter.ToInt32(Tags(Tag), 0)
            Den = BitConverter.ToInt32(Tags(Tag), 4)
        Else
            Num = BitConverter.ToUInt32(Tags(Tag), 0)
            Den = BitConverter.ToUInt32(Tags(Tag), 4)
        End If
        ' Num and Den are written even when Den is zero, but callers use them only when True is
        ' returned, so no division by zero happens.
        Return Den <> 0
    End Function

End Module
