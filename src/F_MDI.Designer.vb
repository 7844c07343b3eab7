<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_MDI
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.Mn_File = New System.Windows.Forms.ToolStripMenuItem
        Me.Mn_File_Rd = New System.Windows.Forms.ToolStripMenuItem
        Me.Mn_File_Bk = New System.Windows.Forms.ToolStripMenuItem
        Me.Mn_File_Del = New System.Windows.Forms.ToolStripMenuItem
        Me.Mn_Edit = New System.Windows.Forms.ToolStripMenuItem
        Me.Mn_Sum = New System.Windows.Forms.ToolStripMenuItem
        Me.Mn_Setting = New System.Windows.Forms.ToolStripMenuItem
        Me.Mn_Help = New System.Windows.Forms.ToolStripMenuItem
        Me.Mn_Help_Version = New System.Windows.Forms.ToolStripMenuItem
        Me.Mn_Help_Key = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.S_Menu_New = New System.Windows.Forms.ToolStripButton
        Me.S_Menu_Add = New System.Windows.Forms.ToolStripButton
        Me.S_Menu_Del = New System.Windows.Forms.ToolStripButton
        Me.S_Menu_Load = New System.Windows.Forms.ToolStripButton
        Me.S_Menu_Backup = New System.Windows.Forms.ToolStripButton
        Me.S_Menu_Focal = New System.Windows.Forms.ToolStripButton
        Me.S_Menu_FValue = New System.Windows.Forms.ToolStripButton
        Me.S_Menu_ShutterSpeed = New System.Windows.Forms.ToolStripButton
        Me.S_Menu_ISO = New System.Windows.Forms.ToolStripButton
        Me.S_Menu_List = New System.Windows.Forms.ToolStripButton
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mn_File, Me.Mn_Edit, Me.Mn_Sum, Me.Mn_Setting, Me.Mn_Help})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(784, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'Mn_File
        '
        Me.Mn_File.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mn_File_Rd, Me.Mn_File_Bk, Me.Mn_File_Del})
        Me.Mn_File.Name = "Mn_File"
        Me.Mn_File.Text = "ファイル(&F)"
        '
        'Mn_File_Rd
        '
        Me.Mn_File_Rd.Name = "Mn_File_Rd"
        Me.Mn_File_Rd.Text = "読込(&R)"
        '
        'Mn_File_Bk
        '
        Me.Mn_File_Bk.Name = "Mn_File_Bk"
        Me.Mn_File_Bk.Text = "バックアップ(&B)"
        '
        'Mn_File_Del
        '
        Me.Mn_File_Del.Name = "Mn_File_Del"
        Me.Mn_File_Del.Text = "データ削除(&D)"
        '
        'Mn_Edit
        '
        Me.Mn_Edit.Name = "Mn_Edit"
        Me.Mn_Edit.Text = "編集(&E)"
        '
        'Mn_Sum
        '
        Me.Mn_Sum.Name = "Mn_Sum"
        Me.Mn_Sum.Text = "集計(&S)"
        '
        'Mn_Setting
        '
        Me.Mn_Setting.Name = "Mn_Setting"
        Me.Mn_Setting.Text = "設定(&O)"
        '
        'Mn_Help
        '
        Me.Mn_Help.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mn_Help_Version, Me.Mn_Help_Key})
        Me.Mn_Help.Name = "Mn_Help"
        Me.Mn_Help.Text = "ヘルプ(&H)"
        '
        'Mn_Help_Version
        '
        Me.Mn_Help_Version.Name = "Mn_Help_Version"
        Me.Mn_Help_Version.Text = "バージョン情報(&A)"
        '
        'Mn_Help_Key
        '
        Me.Mn_Help_Key.Name = "Mn_Help_Key"
        Me.Mn_Help_Key.Text = "プロダクトキー登録(&K)"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.Wheat
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.S_Menu_New, Me.S_Menu_Add, Me.S_Menu_Del, Me.S_Menu_Load, Me.S_Menu_Backup, Me.S_Menu_Focal, Me.S_Menu_FValue, Me.S_Menu_ShutterSpeed, Me.S_Menu_ISO, Me.S_Menu_List})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(784, 25)
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'S_Menu_New
        '
        Me.S_Menu_New.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.S_Menu_New.Name = "S_Menu_New"
        Me.S_Menu_New.Text = "新規集計"
        '
        'S_Menu_Add
        '
        Me.S_Menu_Add.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.S_Menu_Add.Name = "S_Menu_Add"
        Me.S_Menu_Add.Text = "追加集計"
        '
        'S_Menu_Del
        '
        Me.S_Menu_Del.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.S_Menu_Del.Name = "S_Menu_Del"
        Me.S_Menu_Del.Text = "削除"
        '
        'S_Menu_Load
        '
        Me.S_Menu_Load.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.S_Menu_Load.Name = "S_Menu_Load"
        Me.S_Menu_Load.Text = "読込"
        '
        'S_Menu_Backup
        '
        Me.S_Menu_Backup.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.S_Menu_Backup.Name = "S_Menu_Backup"
        Me.S_Menu_Backup.Text = "バックアップ"
        '
        'S_Menu_Focal
        '
        Me.S_Menu_Focal.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.S_Menu_Focal.Name = "S_Menu_Focal"
        Me.S_Menu_Focal.Text = "焦点距離"
        '
        'S_Menu_FValue
        '
        Me.S_Menu_FValue.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.S_Menu_FValue.Name = "S_Menu_FValue"
        Me.S_Menu_FValue.Text = "F値"
        '
        'S_Menu_ShutterSpeed
        '
        Me.S_Menu_ShutterSpeed.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.S_Menu_ShutterSpeed.Name = "S_Menu_ShutterSpeed"
        Me.S_Menu_ShutterSpeed.Text = "シャッタースピード"
        '
        'S_Menu_ISO
        '
        Me.S_Menu_ISO.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.S_Menu_ISO.Name = "S_Menu_ISO"
        Me.S_Menu_ISO.Text = "ISO"
        '
        'S_Menu_List
        '
        Me.S_Menu_List.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.S_Menu_List.Name = "S_Menu_List"
        Me.S_Menu_List.Text = "一覧"
        '
        'F_MDI
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 562)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "F_MDI"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "F_MDI"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents Mn_File As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mn_File_Rd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mn_File_Bk As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mn_File_Del As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mn_Edit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mn_Sum As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mn_Setting As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mn_Help As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mn_Help_Version As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mn_Help_Key As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents S_Menu_New As System.Windows.Forms.ToolStripButton
    Friend WithEvents S_Menu_Add As System.Windows.Forms.ToolStripButton
    Friend WithEvents S_Menu_Del As System.Windows.Forms.ToolStripButton
    Friend WithEvents S_Menu_Load As System.Windows.Forms.ToolStripButton
    Friend WithEvents S_Menu_Backup As System.Windows.Forms.ToolStripButton
    Friend WithEvents S_Menu_Focal As System.Windows.Forms.ToolStripButton
    Friend WithEvents S_Menu_FValue As System.Windows.Forms.ToolStripButton
    Friend WithEvents S_Menu_ShutterSpeed As System.Windows.Forms.ToolStripButton
    Friend WithEvents S_Menu_ISO As System.Windows.Forms.ToolStripButton
    Friend WithEvents S_Menu_List As System.Windows.Forms.ToolStripButton
End Class
