Public Class TallyTests
    Implements IDisposable

    Public Sub New()
        Sub_NewDataFile()
        F_MDI.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        F_MDI.Close()
    End Sub

    Private Function Func_Photo(ByVal Name As String) As String
        Return IO.Path.Combine(My.Application.Info.DirectoryPath, "photos", Name)
    End Function

    ' The file dialog's answer: the photos, each in quotes.
    Private Function Func_Open(ParamArray Names As String()) As String
        Return "Open|" & String.Join(" ", Names.Select(Function(N) """" & Func_Photo(N) & """"))
    End Function

    ' Reads the counts on the result window, then closes it.
    Private Function Func_Result(ByVal Counts As List(Of String)) As Action(Of Form)
        Return Sub(F)
                   Dim R As F_ExifReadResult = CType(F, F_ExifReadResult)
                   Counts.AddRange({R.lbl_FileListCNT.Text, R.lbl_CommitCNT.Text, R.lbl_ErrorCNT.Text, R.lbl_OverlapCNT.Text})
                   R.Close()
               End Sub
    End Function

    ' New on a tally that holds a row: asked first, then the row is replaced by the new photos;
    ' the same shot under another path, a broken file and a photo with no date are left out.
    <Fact>
    Public Sub New_SortsAndStoresExif()
        Sub_Sql("INSERT INTO T_ShootInfo (PicName) VALUES ('old.jpg')")
        Pub_DataAllCnt = 1
        Dim Counts As New List(Of String)

        Using Answer As New DialogAnswer("Yes", Func_Open("a.jpg", "b.jpg", "c.jpg", "broken.jpg", "nodate.jpg"), Func_Result(Counts))
            F_MDI.S_Menu_New.PerformClick()
        End Using

        Assert.Equal({"5件", "2件", "2件", "1件"}, Counts)
        Assert.Equal(2L, Func_Sql("SELECT count(*) FROM T_ShootInfo"))
        Assert.Equal(0L, Func_Sql("SELECT count(*) FROM T_ShootInfo WHERE PicName = 'old.jpg'"))
        Assert.Equal(2, Pub_DataAllCnt)
        Assert.True(F_MDI.S_Menu_Add.Enabled)

        Assert.Equal("2012-05-03 14:20:00|14|PhotoMaker|PM-100|50mm F1.8|3|絞り優先AE|0|オート露出|50|50mm|28|F2.8|0.008|1/125|400|ISO400|0230|1|-0.7|-0.7EV",
                     Func_Sql("SELECT ShootDateTime || '|' || ShootTime || '|' || Maker || '|' || Model || '|' || LensInfo || '|' || ExposureProgram || '|' || ExposureProgramDisp || '|' || ExposureMode || '|' || ExposureModeDisp || '|' || FocalLength || '|' || FocalLengthDisp || '|' || FValue || '|' || FValueDsip || '|' || ShutterSpeed || '|' || ShutterSpeedDisp || '|' || ISO || '|' || ISODisp || '|' || ExifVersion || '|' || Orientetion || '|' || ExposureViasValue || '|' || ExposureViasValueDisp FROM T_ShootInfo WHERE PicName = 'a.jpg'"))
        ' Tags the photo lacks read as Pub_NothingData.
        Assert.Equal("F8|2|情報無し|情報無し|情報無し",
                     Func_Sql("SELECT FValueDsip || '|' || ShutterSpeedDisp || '|' || LensInfo || '|' || ISODisp || '|' || ExposureProgramDisp FROM T_ShootInfo WHERE PicName = 'b.jpg'"))
        Assert.Equal(IO.Path.GetDirectoryName(Func_Photo("a.jpg")), Func_Sql("SELECT PicDir FROM T_ShootInfo WHERE PicName = 'a.jpg'"))
    End Sub

    ' A big-endian (Motorola) photo is read with the values that exiftool prints, beside a little-endian one.
    <Fact>
    Public Sub New_BigEndianExif_StoredWithRightValues()
        Dim Counts As New List(Of String)
        Using Answer As New DialogAnswer(Func_Open("bigendian.jpg", "a.jpg"), Func_Result(Counts))
            F_MDI.S_Menu_New.PerformClick()
        End Using

        Assert.Equal({"2件", "2件", "0件", "0件"}, Counts)
        Assert.Equal("2|プログラムAE|0|オート露出|70|70mm|40|F4|0.004|1/250|3200|ISO3200|6|-1.0|-1.0EV",
                     Func_Sql("SELECT ExposureProgram || '|' || ExposureProgramDisp || '|' || ExposureMode || '|' || ExposureModeDisp || '|' || FocalLength || '|' || FocalLengthDisp || '|' || FValue || '|' || FValueDsip || '|' || ShutterSpeed || '|' || ShutterSpeedDisp || '|' || ISO || '|' || ISODisp || '|' || Orientetion || '|' || ExposureViasValue || '|' || ExposureViasValueDisp FROM T_ShootInfo WHERE PicName = 'bigendian.jpg'"))
    End Sub

    ' Add keeps the tally; a path already in it is a duplicate.
    <Fact>
    Public Sub Add_KeepsRows_SamePathIsDuplicate()
        Dim Counts As New List(Of String)
        Using Answer As New DialogAnswer(Func_Open("a.jpg"), Func_Result(Counts))
            F_MDI.S_Menu_New.PerformClick()
        End Using
        Counts.Clear()

        Using Answer As New DialogAnswer(Func_Open("a.jpg", "b.jpg"), Func_Result(Counts))
            F_MDI.S_Menu_Add.PerformClick()
        End Using

        Assert.Equal({"2件", "1件", "0件", "1件"}, Counts)
        Assert.Equal(2L, Func_Sql("SELECT count(*) FROM T_ShootInfo"))
    End Sub

    ' More photos than the limit at once: a message, and nothing is read.
    <Fact>
    Public Sub Limit_NothingRead()
        Pub_FileLimit = 1
        Using Answer As New DialogAnswer(Func_Open("a.jpg", "b.jpg"), "OK")
            F_MDI.S_Menu_New.PerformClick()
            Assert.StartsWith("Error-Mdi01：", Answer.Messages.Single())
        End Using
        Assert.Equal(0L, Func_Sql("SELECT count(*) FROM T_ShootInfo"))
    End Sub

End Class
