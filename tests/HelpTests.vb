''' <summary>
''' Drives F_MDI through its Help menu and start-up notice, with dialogs answered by DialogAnswer,
''' each test starting from a new data file. Showing and closing the form runs Load and FormClosed,
''' so notices, the version dialog and key entry are checked as a user meets them.
''' </summary>
Public Class HelpTests

    Private Function Func_ReadFlg(ByVal Seq As Integer) As Object
        Return Func_Sql("SELECT ReadFlg FROM T_Information WHERE SEQ = " & Seq)
    End Function

    ' Starts the program and answers the notice, if one shows, with the action; returns the SEQ shown.
    Private Function Func_StartNotice(ByVal Answer As Action(Of F_Information)) As String
        ' Stays Nothing when no dialog opens, which is how the last step of
        ' Notice_ReadOnlyByOkTicked sees that no notice is left.
        Dim Shown As String = Nothing
        Using Dialog As New DialogAnswer(New Action(Of Form)(Sub(F)
                                                                 Shown = CType(F, F_Information).txt_SEQ.Text
                                                                 Answer(CType(F, F_Information))
                                                             End Sub))
            F_MDI.Show()
        End Using
        ' Closing runs FormClosed, which disconnects before the next start in the same test
        ' reconnects.
        F_MDI.Close()
        Return Shown
    End Function

    ' The oldest unread notice shows at each start until OK is pressed with the box ticked.
    <Fact>
    Public Sub Notice_ReadOnlyByOkTicked()
        Sub_NewDataFile()
        ' SEQ 1 is already read, so SEQ 2 is the oldest unread notice.
        Sub_Sql("INSERT INTO T_Information (SEQ, Title, InfoDate, URL, Messege, ReadFlg) VALUES " _
                & "(1, 'old', '2012/01/01', 'http://localhost/1', 'read', 'Y'), (2, 'お知らせ', '2012/05/01', 'http://localhost/2', '本文', NULL)")

        Assert.Equal("2", Func_StartNotice(Sub(F)
                                               Assert.Equal("お知らせ", F.lbl_Title.Text)
                                               Assert.Equal("2012/05/01", F.lbl_InfoDate.Text)
                                               Assert.Equal("http://localhost/2", F.Link_URL.Text)
                                               Assert.Equal("本文", F.lbl_Messege.Text)
                                               F.TS_Close.PerformClick()
                                           End Sub))
        ' Close, and later OK without the box ticked, both leave ReadFlg NULL, so the same notice
        ' returns on the next start.
        Assert.IsType(Of DBNull)(Func_ReadFlg(2))

        Assert.Equal("2", Func_StartNotice(Sub(F) F.TS_OK.PerformClick()))
        Assert.IsType(Of DBNull)(Func_ReadFlg(2))

        Assert.Equal("2", Func_StartNotice(Sub(F)
                                               F.chk_Readed.Checked = True
                                               F.TS_OK.PerformClick()
                                           End Sub))
        ' Only OK with chk_Readed ticked writes 'Y', after which no unread notice remains and no
        ' dialog opens.
        Assert.Equal("Y", Func_ReadFlg(2))

        Assert.Null(Func_StartNotice(Sub(F) F.Close()))
    End Sub

    <Fact>
    Public Sub Version_ShowsSysNameAndVersion()
        Sub_NewDataFile()
        F_MDI.Show()
        Dim Texts As New List(Of String)
        Using Dialog As New DialogAnswer(New Action(Of Form)(Sub(F)
                                                                 Texts.Add(CType(F, F_Version).lbl_SystemName.Text)
                                                                 Texts.Add(CType(F, F_Version).lbl_Version.Text)
                                                                 F.Close()
                                                             End Sub))
            F_MDI.Mn_Help_Version.PerformClick()
        End Using
        F_MDI.Close()
        ' Without a stored key the name is the trial one set by Sub_ProductSet.
        Assert.Equal({"Exif-Sum 試用版", "Version 1.0.1"}, Texts)
    End Sub

    ' A wrong key is refused: an error, still the trial, nothing in the registry.
    <Fact>
    Public Sub ProductKey_Refused_StaysTrial()
        Sub_NewDataFile()
        F_MDI.Show()
        ' The two answers serve the key input box and then the single result message.
        Using Dialog As New DialogAnswer("OK|ABCD-EFGH-JKLM-NPQR-STUV", "OK")
            F_MDI.Mn_Help_Key.PerformClick()
            Assert.StartsWith("Error-Mdi03：", Dialog.Messages.Single())
        End Using
        Assert.False(Pub_ProductFLG)
        Assert.Equal("Exif-Sum 試用版", F_MDI.Text)
        Assert.Equal(Pub_FileLimitTrial, Pub_FileLimit)
        Assert.Null(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\ExifSum", "esver10", Nothing))
        F_MDI.Close()
    End Sub

End Class
