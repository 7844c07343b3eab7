''' <summary>
''' Shared helpers for the forms. AutoGraphics returns a Graphics object drawn onto a PictureBox's
''' bitmap. Pub_ShutterSpeedConv formats a numerator and denominator pair as a decimal or a "1/n"
''' fraction. Pub_Button_OnOff enables or disables F_MDI's toolbar and menu items. That routine
''' reads Pub_ProductFLG, so Pub_ProductKey_Check or Pub_ProductKey_Store must run first for the
''' backup and load items to reflect the registered key.
''' </summary>
Module M_ViewUtil

    Public Function AutoGraphics(ByVal picSource As PictureBox) As System.Drawing.Graphics

        ' A client-sized bitmap is created only when none is set, so later calls draw on the same
        ' image; callers should dispose the returned Graphics.
        If picSource.Image Is Nothing Then
            picSource.Image = New System.Drawing.Bitmap(picSource.ClientRectangle.Width, picSource.ClientRectangle.Height)
        End If

        Return System.Drawing.Graphics.FromImage(picSource.Image)

    End Function


    Public Function Pub_ShutterSpeedConv(ByVal ShutterSpeedM As Integer, _
                                         ByVal ShutterSpeedD As Integer) As String

        ' A zero in either part becomes 1 to avoid division by zero, so 0/0 yields "1".
        If ShutterSpeedD = 0 Then ShutterSpeedD = 1
        If ShutterSpeedM = 0 Then ShutterSpeedM = 1

        ' Ratios above a quarter are shown as a decimal truncated to two places: 13/10 gives 1.3
        ' and 1/3 gives 0.33, while exactly 1/4 falls to the fraction branch.
        If ShutterSpeedM / ShutterSpeedD > 0.25 Then
            Pub_ShutterSpeedConv = Math.Floor((ShutterSpeedM / ShutterSpeedD * 100)) / 100
        Else
            ' M divided by itself is always 1, so the result is "1/" plus the truncated D/M:
            ' 10/1250 gives "1/125" and 3/1000 gives "1/333".
            Pub_ShutterSpeedConv = (ShutterSpeedM / ShutterSpeedM) & "/" & Math.Floor(ShutterSpeedD / ShutterSpeedM)
        End If

    End Function


    Public Sub Pub_Button_OnOff(ByVal OnOffFLG As Boolean, ByVal Mode As String)

        ' Backup items follow OnOffFLG only for a registered product; otherwise they stay disabled
        ' whatever is requested.
        If Pub_ProductFLG = True Then
            F_MDI.S_Menu_Backup.Enabled = OnOffFLG
            F_MDI.Mn_File_Bk.Enabled = OnOffFLG
        Else
            F_MDI.S_Menu_Backup.Enabled = False
            F_MDI.Mn_File_Bk.Enabled = False
        End If

        F_MDI.S_Menu_Add.Enabled = OnOffFLG
        F_MDI.S_Menu_Del.Enabled = OnOffFLG

        F_MDI.S_Menu_Focal.Enabled = OnOffFLG
        F_MDI.S_Menu_FValue.Enabled = OnOffFLG
        F_MDI.S_Menu_ShutterSpeed.Enabled = OnOffFLG
        F_MDI.S_Menu_ISO.Enabled = OnOffFLG
        F_MDI.S_Menu_List.Enabled = OnOffFLG

        F_MDI.Mn_Edit.Enabled = OnOffFLG

        F_MDI.Mn_Sum.Enabled = OnOffFLG

        F_MDI.Mn_File_Del.Enabled = OnOffFLG

        ' With "ALL", the New, Load, File and Setting items switch along with the rest. Any other
        ' Mode forces them on, so the user can still create or open data while editing and summary
        ' items are off.
        If Mode = "ALL" Then
            F_MDI.S_Menu_New.Enabled = OnOffFLG

            If Pub_ProductFLG = True Then
                F_MDI.S_Menu_Load.Enabled = OnOffFLG
                F_MDI.Mn_File_Rd.Enabled = OnOffFLG
            Else
                F_MDI.S_Menu_Load.Enabled = False
                F_MDI.Mn_File_Rd.Enabled = False
            End If

            F_MDI.Mn_File.Enabled = OnOffFLG

            F_MDI.Mn_Setting.Enabled = OnOffFLG
        Else
            F_MDI.S_Menu_New.Enabled = True

            If Pub_ProductFLG = True Then
                F_MDI.S_Menu_Load.Enabled = True
                F_MDI.Mn_File_Rd.Enabled = True
            Else
                F_MDI.S_Menu_Load.Enabled = False
                F_MDI.Mn_File_Rd.Enabled = False
            End If

            F_MDI.Mn_File.Enabled = True
            F_MDI.Mn_Setting.Enabled = True
        End If

        F_MDI.Refresh()

    End Sub

End Module
