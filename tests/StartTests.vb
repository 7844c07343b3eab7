''' <summary>
''' Checks how the main window starts and closes against the data file beside the program, and how
''' it sets shared globals such as Pub_FileLimit and Pub_DataAllCnt. Most tests first rebuild an
''' empty data file with Sub_NewDataFile, then show F_MDI and read its menu states.
''' </summary>
Public Class StartTests

    ' The main window as the program starts it: the trial's title and limit, the data file
    ' connected, the menus of an empty tally; closing compacts the file and leaves no temp file.
    <Fact>
    Public Sub Start_EmptyTally_Trial()
        Sub_NewDataFile()
        F_MDI.Show()
        Try
            Assert.Equal("Exif-Sum 試用版", F_MDI.Text)
            Assert.Equal(Pub_FileLimitTrial, Pub_FileLimit)
            Assert.Equal(0L, VB_DCount("*", "T_ShootInfo", ""))
            Assert.True(F_MDI.S_Menu_New.Enabled)
            ' With no rows, Add and the tally menu stay off while New is on.
            Assert.False(F_MDI.S_Menu_Add.Enabled)
            Assert.False(F_MDI.Mn_Sum.Enabled)
        Finally
            F_MDI.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Start_WithRow_MenusOn_CloseCompacts()
        Sub_NewDataFile()
        Sub_Sql("INSERT INTO T_ShootInfo (PicName) VALUES ('a.jpg')")
        ' Creating and dropping a table with a 200000-byte blob leaves free space in the file. The
        ' size taken next is therefore inflated, and compacting on close must shrink it.
        Sub_Sql("CREATE TABLE T_Waste (X TEXT); INSERT INTO T_Waste VALUES (zeroblob(200000)); DROP TABLE T_Waste")
        Dim Before As Long = New IO.FileInfo(Func_DataFile()).Length

        F_MDI.Show()
        Assert.Equal(1, Pub_DataAllCnt)
        Assert.True(F_MDI.S_Menu_Add.Enabled)
        Assert.True(F_MDI.Mn_Sum.Enabled)
        F_MDI.Close()

        Assert.True(New IO.FileInfo(Func_DataFile()).Length < Before)
        Assert.Equal(1L, Func_Sql("SELECT count(*) FROM T_ShootInfo"))
        ' No file named Pub_OptimizeFileName may remain in Pub_CurrentPath after closing.
        Assert.False(IO.File.Exists(IO.Path.Combine(Pub_CurrentPath, Pub_OptimizeFileName)))
    End Sub

    <Fact>
    Public Sub Start_NoDataFile_ErrorCon01()
        ' Without the data file, showing the window gives one Error-Con01 message, and after OK
        ' the window is not left visible.
        IO.File.Delete(Func_DataFile())
        Using Answer As New DialogAnswer("OK")
            F_MDI.Show()
            Assert.StartsWith("Error-Con01：", Answer.Messages.Single())
        End Using
        Assert.False(F_MDI.Visible)
    End Sub

    ' Backup and load stay off in the trial, whatever the switch.
    <Fact>
    Public Sub ButtonOnOff_Trial()
        Pub_ProductFLG = False
        Dim Items As ToolStripItem() = {F_MDI.S_Menu_New, F_MDI.S_Menu_Add, F_MDI.Mn_Sum, F_MDI.Mn_File, F_MDI.S_Menu_Load, F_MDI.S_Menu_Backup}
        Dim States = Function() Items.Select(Function(I) I.Enabled).ToArray()

        ' True turns on New, Add, Sum and File; False turns off Add and Sum; "ALL" turns every
        ' listed item off.
        Pub_Button_OnOff(True, "")
        Assert.Equal({True, True, True, True, False, False}, States())
        Pub_Button_OnOff(False, "")
        Assert.Equal({True, False, False, True, False, False}, States())
        Pub_Button_OnOff(False, "ALL")
        Assert.Equal({False, False, False, False, False, False}, States())
    End Sub

End Class
