<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_Information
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_Information))
        Me.txt_SEQ = New System.Windows.Forms.TextBox
        Me.lbl_Title = New System.Windows.Forms.Label
        Me.lbl_InfoDate = New System.Windows.Forms.Label
        Me.Link_URL = New System.Windows.Forms.LinkLabel
        Me.chk_Readed = New System.Windows.Forms.CheckBox
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.TS_OK = New System.Windows.Forms.ToolStripButton
        Me.TS_Close = New System.Windows.Forms.ToolStripButton
        Me.lbl_Messege = New System.Windows.Forms.TextBox
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'txt_SEQ
        '
        Me.txt_SEQ.ForeColor = System.Drawing.Color.Red
        Me.txt_SEQ.Location = New System.Drawing.Point(305, 28)
        Me.txt_SEQ.Name = "txt_SEQ"
        Me.txt_SEQ.Size = New System.Drawing.Size(100, 19)
        Me.txt_SEQ.TabIndex = 0
        Me.txt_SEQ.Text = "txt_SEQ"
        Me.txt_SEQ.Visible = False
        '
        'lbl_Title
        '
        Me.lbl_Title.AutoSize = True
        Me.lbl_Title.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_Title.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl_Title.Location = New System.Drawing.Point(22, 57)
        Me.lbl_Title.Name = "lbl_Title"
        Me.lbl_Title.Size = New System.Drawing.Size(54, 15)
        Me.lbl_Title.TabIndex = 1
        Me.lbl_Title.Text = "Label1"
        '
        'lbl_InfoDate
        '
        Me.lbl_InfoDate.AutoSize = True
        Me.lbl_InfoDate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl_InfoDate.Location = New System.Drawing.Point(23, 35)
        Me.lbl_InfoDate.Name = "lbl_InfoDate"
        Me.lbl_InfoDate.Size = New System.Drawing.Size(38, 12)
        Me.lbl_InfoDate.TabIndex = 2
        Me.lbl_InfoDate.Text = "Label2"
        '
        'Link_URL
        '
        Me.Link_URL.LinkColor = System.Drawing.Color.MediumBlue
        Me.Link_URL.Location = New System.Drawing.Point(25, 172)
        Me.Link_URL.Name = "Link_URL"
        Me.Link_URL.Size = New System.Drawing.Size(362, 14)
        Me.Link_URL.TabIndex = 4
        Me.Link_URL.TabStop = True
        Me.Link_URL.Text = "LinkLabel1"
        Me.Link_URL.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chk_Readed
        '
        Me.chk_Readed.AutoSize = True
        Me.chk_Readed.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chk_Readed.Location = New System.Drawing.Point(25, 198)
        Me.chk_Readed.Name = "chk_Readed"
        Me.chk_Readed.Size = New System.Drawing.Size(119, 16)
        Me.chk_Readed.TabIndex = 5
        Me.chk_Readed.Text = "次回から表示しない"
        Me.chk_Readed.UseVisualStyleBackColor = True
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.Wheat
        Me.ToolStrip1.BackgroundImage = CType(resources.GetObject("ToolStrip1.BackgroundImage"), System.Drawing.Image)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TS_OK, Me.TS_Close})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(417, 25)
        Me.ToolStrip1.TabIndex = 7
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'TS_OK
        '
        Me.TS_OK.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TS_OK.Image = CType(resources.GetObject("TS_OK.Image"), System.Drawing.Image)
        Me.TS_OK.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TS_OK.Name = "TS_OK"
        Me.TS_OK.Size = New System.Drawing.Size(48, 22)
        Me.TS_OK.Text = "OK(&O)"
        '
        'TS_Close
        '
        Me.TS_Close.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TS_Close.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TS_Close.Image = CType(resources.GetObject("TS_Close.Image"), System.Drawing.Image)
        Me.TS_Close.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TS_Close.Name = "TS_Close"
        Me.TS_Close.Size = New System.Drawing.Size(66, 22)
        Me.TS_Close.Text = "閉じる(&X)"
        '
        'lbl_Messege
        '
        Me.lbl_Messege.BackColor = System.Drawing.Color.White
        Me.lbl_Messege.Location = New System.Drawing.Point(25, 85)
        Me.lbl_Messege.Multiline = True
        Me.lbl_Messege.Name = "lbl_Messege"
        Me.lbl_Messege.ReadOnly = True
        Me.lbl_Messege.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.lbl_Messege.Size = New System.Drawing.Size(362, 84)
        Me.lbl_Messege.TabIndex = 8
        Me.lbl_Messege.TabStop = False
        '
        'F_Information
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(417, 226)
        Me.Controls.Add(Me.lbl_Messege)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.chk_Readed)
        Me.Controls.Add(Me.Link_URL)
        Me.Controls.Add(Me.lbl_InfoDate)
        Me.Controls.Add(Me.lbl_Title)
        Me.Controls.Add(Me.txt_SEQ)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "F_Information"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "お知らせ"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txt_SEQ As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Title As System.Windows.Forms.Label
    Friend WithEvents lbl_InfoDate As System.Windows.Forms.Label
    Friend WithEvents Link_URL As System.Windows.Forms.LinkLabel
    Friend WithEvents chk_Readed As System.Windows.Forms.CheckBox
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents TS_OK As System.Windows.Forms.ToolStripButton
    Friend WithEvents TS_Close As System.Windows.Forms.ToolStripButton
    Friend WithEvents lbl_Messege As System.Windows.Forms.TextBox
End Class
