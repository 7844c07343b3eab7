''' <summary>
''' Checks the result window's counts and its save menu items, which write the lists of a run to a
''' Shift-JIS text file. Each test fills the window through Sub_Show with a DataSet of one-column
''' tables and an error list. The constructor sets the shared Pub_SysName and Pub_FileList, which
''' the window reads. Func_Save clicks an item, answers the save dialog and the message box through
''' DialogAnswer, and returns the report body. Files go to a fresh temporary folder, which Dispose
''' deletes after closing the window.
''' </summary>
Public Class ResultTests
    Implements IDisposable

    Private ReadOnly Folder As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
    Private ReadOnly Frm As New F_ExifReadResult

    Public Sub New()
        IO.Directory.CreateDirectory(Folder)
        Pub_SysName = "Exif-Sum 試用版"
        ' The selected-files section of every report comes from this list, in this order: /p/c.jpg
        ' is in no table yet is still listed.
        Pub_FileList = {"/p/写真1.jpg", "/p/b.jpg", "/p/c.jpg", "/p/d.jpg"}
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Frm.Close()
        IO.Directory.Delete(Folder, True)
    End Sub

    Private Function Func_Table(ByVal Name As String, ParamArray Files As String()) As DataTable
        Dim Tbl As New DataTable(Name)
        Tbl.Columns.Add("FileName")
        For Each F As String In Files
            Tbl.Rows.Add(F)
        Next
        Return Tbl
    End Function

    Private Sub Sub_Show(ByVal Errors As ArrayList, ParamArray Tables As DataTable())
        Dim Ds As New DataSet
        Ds.Tables.AddRange(Tables)
        Frm.Result = Ds
        Frm.Ary_Error = Errors
        Frm.Show()
    End Sub

    ' Saves through the item's dialog and returns the report's lines after the two header lines.
    Private Function Func_Save(ByVal Item As ToolStripMenuItem, ByVal Name As String) As String()
        Dim Path As String = IO.Path.Combine(Folder, Name)
        ' Two answers are given in order: the path typed into the save dialog before Save is
        ' pressed, then OK on the message box that reports the save.
        Using Answer As New DialogAnswer("Save|" & Path, "OK")
            Item.PerformClick()
            Assert.Contains("を保存しました。", Answer.Messages.Single())
        End Using
        Dim Lines As String() = IO.File.ReadAllLines(Path, System.Text.Encoding.GetEncoding("Shift-JIS"))
        Assert.Equal("Exif-Sum 試用版:1.0.1", Lines(0))
        Assert.True(IsDate(Lines(1)))
        Return Lines.Skip(2).ToArray()
    End Function

    <Fact>
    Public Sub Saves_EachMode()
        ' The overlap count adds up both overlap tables, one row each, giving 2件; the error
        ' section is written from the list as given, not from a table.
        Sub_Show(New ArrayList From {"/p/c.jpg：エラー"}, Func_Table("Commit", "/p/写真1.jpg"),
                 Func_Table("Overlap1", "/p/b.jpg"), Func_Table("Overlap2", "/p/d.jpg"))
        Assert.Equal("1件", Frm.lbl_CommitCNT.Text)
        Assert.Equal("2件", Frm.lbl_OverlapCNT.Text)

        Assert.Equal({"選択したファイル", "/p/写真1.jpg", "/p/b.jpg", "/p/c.jpg", "/p/d.jpg"}, Func_Save(Frm.Ts_FileList, "1.txt"))
        Assert.Equal({"正常終了したファイル", "/p/写真1.jpg"}, Func_Save(Frm.Ts_Commit, "2.txt"))
        Assert.Equal({"エラー終了したファイル", "/p/c.jpg：エラー"}, Func_Save(Frm.Ts_Error, "3.txt"))
        Assert.Equal({"重複削除されたファイル", "/p/b.jpg", "/p/d.jpg"}, Func_Save(Frm.Ts_Overlap, "4.txt"))
        ' Save all joins the four sections in this order, with one blank line between them and
        ' none at the end.
        Assert.Equal({"選択したファイル", "/p/写真1.jpg", "/p/b.jpg", "/p/c.jpg", "/p/d.jpg", "",
                      "正常終了したファイル", "/p/写真1.jpg", "",
                      "エラー終了したファイル", "/p/c.jpg：エラー", "",
                      "重複削除されたファイル", "/p/b.jpg", "/p/d.jpg"}, Func_Save(Frm.Ts_All, "5.txt"))
    End Sub

    ' Empty sections of the combined report say so, whether their tables are empty or missing;
    ' items with nothing to list are off.
    <Theory, InlineData(True), InlineData(False)>
    Public Sub SaveAll_EmptySections(ByVal WithTables As Boolean)
        If WithTables Then
            Sub_Show(New ArrayList, Func_Table("Commit"), Func_Table("Overlap1"), Func_Table("Overlap2"))
        Else
            ' With no tables at all, the window must still cope with a DataSet that lacks the
            ' Commit and Overlap tables.
            Sub_Show(New ArrayList)
        End If
        Assert.False(Frm.Ts_Commit.Enabled)
        Assert.False(Frm.Ts_Error.Enabled)
        Assert.False(Frm.Ts_Overlap.Enabled)

        Assert.Equal({"選択したファイル", "/p/写真1.jpg", "/p/b.jpg", "/p/c.jpg", "/p/d.jpg", "",
                      "正常終了したファイルはありませんでした。", "",
                      "エラー終了したファイルはありませんでした。", "",
                      "重複削除されたファイルはありませんでした。"}, Func_Save(Frm.Ts_All, "5.txt"))
    End Sub

    <Fact>
    Public Sub Save_Cancelled_WritesNothing()
        Sub_Show(New ArrayList, Func_Table("Commit", "/p/写真1.jpg"))
        ' Cancel on the save dialog ends the save there, so no message box follows and no file is
        ' written.
        Using Answer As New DialogAnswer("Cancel")
            Frm.Ts_FileList.PerformClick()
            Assert.Empty(Answer.Messages)
        End Using
        Assert.Empty(IO.Directory.GetFiles(Folder))
    End Sub

End Class
