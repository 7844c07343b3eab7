<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_ExifReadResult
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_ExifReadResult))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.Ts_Close = New System.Windows.Forms.ToolStripButton
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton
        Me.Ts_FileList = New System.Windows.Forms.ToolStripMenuItem
        Me.Ts_Commit = New System.Windows.Forms.ToolStripMenuItem
        Me.Ts_Error = New System.Windows.Forms.ToolStripMenuItem
        Me.Ts_Overlap = New System.Windows.Forms.ToolStripMenuItem
        Me.Ts_All = New System.Windows.Forms.ToolStripMenuItem
        Me.txt_DateTime = New System.Windows.Forms.TextBox
        Me.lbl_FileList = New System.Windows.Forms.Label
        Me.lbl_Commit = New System.Windows.Forms.Label
        Me.lbl_Error = New System.Windows.Forms.Label
        Me.lbl_Overlap = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lbl_FileListCNT = New System.Windows.Forms.Label
        Me.lbl_CommitCNT = New System.Windows.Forms.Label
        Me.lbl_ErrorCNT = New System.Windows.Forms.Label
        Me.lbl_OverlapCNT = New System.Windows.Forms.Label
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.Wheat
        Me.ToolStrip1.BackgroundImage = CType(resources.GetObject("ToolStrip1.BackgroundImage"), System.Drawing.Image)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Ts_Close, Me.ToolStripDropDownButton1})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(337, 25)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'Ts_Close
        '
        Me.Ts_Close.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Ts_Close.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Ts_Close.Image = CType(resources.GetObject("Ts_Close.Image"), System.Drawing.Image)
        Me.Ts_Close.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Ts_Close.Name = "Ts_Close"
        Me.Ts_Close.Size = New System.Drawing.Size(66, 22)
        Me.Ts_Close.Text = "閉じる(&X)"
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Ts_FileList, Me.Ts_Commit, Me.Ts_Error, Me.Ts_Overlap, Me.Ts_All})
        Me.ToolStripDropDownButton1.Image = CType(resources.GetObject("ToolStripDropDownButton1.Image"), System.Drawing.Image)
        Me.ToolStripDropDownButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.Size = New System.Drawing.Size(135, 22)
        Me.ToolStripDropDownButton1.Text = "名前を付けて保存(&S)"
        '
        'Ts_FileList
        '
        Me.Ts_FileList.Name = "Ts_FileList"
        Me.Ts_FileList.Size = New System.Drawing.Size(227, 22)
        Me.Ts_FileList.Text = "選択したファイル(&C)"
        '
        'Ts_Commit
        '
        Me.Ts_Commit.Name = "Ts_Commit"
        Me.Ts_Commit.Size = New System.Drawing.Size(227, 22)
        Me.Ts_Commit.Text = "正常終了したファイル(&N)"
        '
        'Ts_Error
        '
        Me.Ts_Error.Name = "Ts_Error"
        Me.Ts_Error.Size = New System.Drawing.Size(227, 22)
        Me.Ts_Error.Text = "エラー終了したファイル(&E)"
        '
        'Ts_Overlap
        '
        Me.Ts_Overlap.Name = "Ts_Overlap"
        Me.Ts_Overlap.Size = New System.Drawing.Size(227, 22)
        Me.Ts_Overlap.Text = "重複削除されたファイル(&O)"
        '
        'Ts_All
        '
        Me.Ts_All.Name = "Ts_All"
        Me.Ts_All.Size = New System.Drawing.Size(227, 22)
        Me.Ts_All.Text = "まとめて保存(&A)"
        '
        'txt_DateTime
        '
        Me.txt_DateTime.ForeColor = System.Drawing.Color.Red
        Me.txt_DateTime.Location = New System.Drawing.Point(199, 28)
        Me.txt_DateTime.Name = "txt_DateTime"
        Me.txt_DateTime.Size = New System.Drawing.Size(100, 19)
        Me.txt_DateTime.TabIndex = 1
        Me.txt_DateTime.Text = "txt_DateTime"
        Me.txt_DateTime.Visible = False
        '
        'lbl_FileList
        '
        Me.lbl_FileList.AutoSize = True
        Me.lbl_FileList.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_FileList.Location = New System.Drawing.Point(29, 66)
        Me.lbl_FileList.Name = "lbl_FileList"
        Me.lbl_FileList.Size = New System.Drawing.Size(115, 13)
        Me.lbl_FileList.TabIndex = 2
        Me.lbl_FileList.Text = "選択したファイル件数"
        '
        'lbl_Commit
        '
        Me.lbl_Commit.AutoSize = True
        Me.lbl_Commit.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_Commit.Location = New System.Drawing.Point(29, 106)
        Me.lbl_Commit.Name = "lbl_Commit"
        Me.lbl_Commit.Size = New System.Drawing.Size(141, 13)
        Me.lbl_Commit.TabIndex = 3
        Me.lbl_Commit.Text = "正常終了したファイル件数"
        '
        'lbl_Error
        '
        Me.lbl_Error.AutoSize = True
        Me.lbl_Error.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_Error.Location = New System.Drawing.Point(29, 138)
        Me.lbl_Error.Name = "lbl_Error"
        Me.lbl_Error.Size = New System.Drawing.Size(145, 13)
        Me.lbl_Error.TabIndex = 4
        Me.lbl_Error.Text = "エラー終了したファイル件数"
        '
        'lbl_Overlap
        '
        Me.lbl_Overlap.AutoSize = True
        Me.lbl_Overlap.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_Overlap.Location = New System.Drawing.Point(29, 171)
        Me.lbl_Overlap.Name = "lbl_Overlap"
        Me.lbl_Overlap.Size = New System.Drawing.Size(153, 13)
        Me.lbl_Overlap.TabIndex = 5
        Me.lbl_Overlap.Text = "重複削除されたファイル件数"
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label11.Location = New System.Drawing.Point(22, 55)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(293, 31)
        Me.Label11.TabIndex = 124
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Location = New System.Drawing.Point(22, 88)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(293, 114)
        Me.Label1.TabIndex = 125
        '
        'lbl_FileListCNT
        '
        Me.lbl_FileListCNT.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_FileListCNT.Location = New System.Drawing.Point(178, 64)
        Me.lbl_FileListCNT.Name = "lbl_FileListCNT"
        Me.lbl_FileListCNT.Size = New System.Drawing.Size(121, 15)
        Me.lbl_FileListCNT.TabIndex = 126
        Me.lbl_FileListCNT.Text = "1000000件"
        Me.lbl_FileListCNT.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_CommitCNT
        '
        Me.lbl_CommitCNT.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_CommitCNT.Location = New System.Drawing.Point(178, 104)
        Me.lbl_CommitCNT.Name = "lbl_CommitCNT"
        Me.lbl_CommitCNT.Size = New System.Drawing.Size(121, 15)
        Me.lbl_CommitCNT.TabIndex = 127
        Me.lbl_CommitCNT.Text = "1000000件"
        Me.lbl_CommitCNT.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_ErrorCNT
        '
        Me.lbl_ErrorCNT.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_ErrorCNT.Location = New System.Drawing.Point(178, 136)
        Me.lbl_ErrorCNT.Name = "lbl_ErrorCNT"
        Me.lbl_ErrorCNT.Size = New System.Drawing.Size(121, 15)
        Me.lbl_ErrorCNT.TabIndex = 128
        Me.lbl_ErrorCNT.Text = "1000000件"
        Me.lbl_ErrorCNT.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_OverlapCNT
        '
        Me.lbl_OverlapCNT.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_OverlapCNT.Location = New System.Drawing.Point(178, 169)
        Me.lbl_OverlapCNT.Name = "lbl_OverlapCNT"
        Me.lbl_OverlapCNT.Size = New System.Drawing.Size(121, 15)
        Me.lbl_OverlapCNT.TabIndex = 129
        Me.lbl_OverlapCNT.Text = "1000000件"
        Me.lbl_OverlapCNT.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'F_ExifReadResult
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(337, 235)
        Me.Controls.Add(Me.lbl_OverlapCNT)
        Me.Controls.Add(Me.lbl_ErrorCNT)
        Me.Controls.Add(Me.lbl_CommitCNT)
        Me.Controls.Add(Me.lbl_FileListCNT)
        Me.Controls.Add(Me.lbl_Overlap)
        Me.Controls.Add(Me.lbl_Error)
        Me.Controls.Add(Me.lbl_Commit)
        Me.Controls.Add(Me.lbl_FileList)
        Me.Controls.Add(Me.txt_DateTime)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "F_ExifReadResult"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "集計結果レポート"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents Ts_Close As System.Windows.Forms.ToolStripButton
    Friend WithEvents txt_DateTime As System.Windows.Forms.TextBox
    Friend WithEvents lbl_FileList As System.Windows.Forms.Label
    Friend WithEvents lbl_Commit As System.Windows.Forms.Label
    Friend WithEvents lbl_Error As System.Windows.Forms.Label
    Friend WithEvents lbl_Overlap As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbl_FileListCNT As System.Windows.Forms.Label
    Friend WithEvents lbl_CommitCNT As System.Windows.Forms.Label
    Friend WithEvents lbl_ErrorCNT As System.Windows.Forms.Label
    Friend WithEvents lbl_OverlapCNT As System.Windows.Forms.Label
    Friend WithEvents ToolStripDropDownButton1 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents Ts_FileList As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Ts_Commit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Ts_Error As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Ts_Overlap As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Ts_All As System.Windows.Forms.ToolStripMenuItem
End Class
