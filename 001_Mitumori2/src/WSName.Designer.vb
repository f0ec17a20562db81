<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WSName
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(WSName))
        Me.btnHelp = New System.Windows.Forms.Button()
        Me.btnBack = New System.Windows.Forms.Button()
        Me.lblExplanation = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.lblPhName = New System.Windows.Forms.Label()
        Me.txtPhName = New System.Windows.Forms.TextBox()
        Me.lblWSName_01 = New System.Windows.Forms.Label()
        Me.txtWSName_01 = New System.Windows.Forms.TextBox()
        Me.lblWSName_02 = New System.Windows.Forms.Label()
        Me.txtWSName_02 = New System.Windows.Forms.TextBox()
        Me.lblWSName_03 = New System.Windows.Forms.Label()
        Me.txtWSName_03 = New System.Windows.Forms.TextBox()
        Me.lblWSName_04 = New System.Windows.Forms.Label()
        Me.txtWSName_04 = New System.Windows.Forms.TextBox()
        Me.lblWSName_05 = New System.Windows.Forms.Label()
        Me.txtWSName_05 = New System.Windows.Forms.TextBox()
        Me.lblWSName_06 = New System.Windows.Forms.Label()
        Me.txtWSName_06 = New System.Windows.Forms.TextBox()
        Me.lblWSName_07 = New System.Windows.Forms.Label()
        Me.txtWSName_07 = New System.Windows.Forms.TextBox()
        Me.lblWSName_08 = New System.Windows.Forms.Label()
        Me.txtWSName_08 = New System.Windows.Forms.TextBox()
        Me.lblWSName_09 = New System.Windows.Forms.Label()
        Me.txtWSName_09 = New System.Windows.Forms.TextBox()
        Me.lblWSName_10 = New System.Windows.Forms.Label()
        Me.txtWSName_10 = New System.Windows.Forms.TextBox()
        Me.btnDataSave = New System.Windows.Forms.Button()
        Me.lblMessage = New System.Windows.Forms.Label()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnHelp
        '
        Me.btnHelp.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnHelp.Location = New System.Drawing.Point(800, 26)
        Me.btnHelp.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(325, 68)
        Me.btnHelp.TabIndex = 17
        Me.btnHelp.Text = "ヘルプ"
        Me.btnHelp.UseVisualStyleBackColor = False
        '
        'btnBack
        '
        Me.btnBack.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnBack.Location = New System.Drawing.Point(880, 140)
        Me.btnBack.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(243, 70)
        Me.btnBack.TabIndex = 16
        Me.btnBack.Text = "戻る"
        Me.btnBack.UseVisualStyleBackColor = False
        '
        'lblExplanation
        '
        Me.lblExplanation.AutoSize = True
        Me.lblExplanation.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblExplanation.ForeColor = System.Drawing.Color.Blue
        Me.lblExplanation.Location = New System.Drawing.Point(80, 110)
        Me.lblExplanation.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblExplanation.Name = "lblExplanation"
        Me.lblExplanation.Size = New System.Drawing.Size(247, 24)
        Me.lblExplanation.TabIndex = 18
        Me.lblExplanation.Text = "lblExplanation"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(4, 4)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(331, 69)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 19
        Me.PictureBox1.TabStop = False
        '
        'lblPhName
        '
        Me.lblPhName.AutoSize = True
        Me.lblPhName.Location = New System.Drawing.Point(80, 176)
        Me.lblPhName.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblPhName.Name = "lblPhName"
        Me.lblPhName.Size = New System.Drawing.Size(190, 24)
        Me.lblPhName.TabIndex = 20
        Me.lblPhName.Text = "薬局名（識別名）"
        '
        'txtPhName
        '
        Me.txtPhName.Location = New System.Drawing.Point(300, 170)
        Me.txtPhName.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.txtPhName.MaxLength = 50
        Me.txtPhName.Name = "txtPhName"
        Me.txtPhName.Size = New System.Drawing.Size(460, 31)
        Me.txtPhName.TabIndex = 0
        '
        'lblWSName_01
        '
        Me.lblWSName_01.AutoSize = True
        Me.lblWSName_01.Location = New System.Drawing.Point(80, 246)
        Me.lblWSName_01.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblWSName_01.Name = "lblWSName_01"
        Me.lblWSName_01.Size = New System.Drawing.Size(130, 24)
        Me.lblWSName_01.TabIndex = 21
        Me.lblWSName_01.Text = "卸問屋名 1"
        '
        'txtWSName_01
        '
        Me.txtWSName_01.Location = New System.Drawing.Point(300, 240)
        Me.txtWSName_01.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.txtWSName_01.MaxLength = 50
        Me.txtWSName_01.Name = "txtWSName_01"
        Me.txtWSName_01.Size = New System.Drawing.Size(460, 31)
        Me.txtWSName_01.TabIndex = 1
        '
        'lblWSName_02
        '
        Me.lblWSName_02.AutoSize = True
        Me.lblWSName_02.Location = New System.Drawing.Point(80, 290)
        Me.lblWSName_02.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblWSName_02.Name = "lblWSName_02"
        Me.lblWSName_02.Size = New System.Drawing.Size(130, 24)
        Me.lblWSName_02.TabIndex = 22
        Me.lblWSName_02.Text = "卸問屋名 2"
        '
        'txtWSName_02
        '
        Me.txtWSName_02.Location = New System.Drawing.Point(300, 284)
        Me.txtWSName_02.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.txtWSName_02.MaxLength = 50
        Me.txtWSName_02.Name = "txtWSName_02"
        Me.txtWSName_02.Size = New System.Drawing.Size(460, 31)
        Me.txtWSName_02.TabIndex = 2
        '
        'lblWSName_03
        '
        Me.lblWSName_03.AutoSize = True
        Me.lblWSName_03.Location = New System.Drawing.Point(80, 334)
        Me.lblWSName_03.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblWSName_03.Name = "lblWSName_03"
        Me.lblWSName_03.Size = New System.Drawing.Size(130, 24)
        Me.lblWSName_03.TabIndex = 23
        Me.lblWSName_03.Text = "卸問屋名 3"
        '
        'txtWSName_03
        '
        Me.txtWSName_03.Location = New System.Drawing.Point(300, 328)
        Me.txtWSName_03.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.txtWSName_03.MaxLength = 50
        Me.txtWSName_03.Name = "txtWSName_03"
        Me.txtWSName_03.Size = New System.Drawing.Size(460, 31)
        Me.txtWSName_03.TabIndex = 3
        '
        'lblWSName_04
        '
        Me.lblWSName_04.AutoSize = True
        Me.lblWSName_04.Location = New System.Drawing.Point(80, 378)
        Me.lblWSName_04.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblWSName_04.Name = "lblWSName_04"
        Me.lblWSName_04.Size = New System.Drawing.Size(130, 24)
        Me.lblWSName_04.TabIndex = 24
        Me.lblWSName_04.Text = "卸問屋名 4"
        '
        'txtWSName_04
        '
        Me.txtWSName_04.Location = New System.Drawing.Point(300, 372)
        Me.txtWSName_04.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.txtWSName_04.MaxLength = 50
        Me.txtWSName_04.Name = "txtWSName_04"
        Me.txtWSName_04.Size = New System.Drawing.Size(460, 31)
        Me.txtWSName_04.TabIndex = 4
        '
        'lblWSName_05
        '
        Me.lblWSName_05.AutoSize = True
        Me.lblWSName_05.Location = New System.Drawing.Point(80, 422)
        Me.lblWSName_05.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblWSName_05.Name = "lblWSName_05"
        Me.lblWSName_05.Size = New System.Drawing.Size(130, 24)
        Me.lblWSName_05.TabIndex = 25
        Me.lblWSName_05.Text = "卸問屋名 5"
        '
        'txtWSName_05
        '
        Me.txtWSName_05.Location = New System.Drawing.Point(300, 416)
        Me.txtWSName_05.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.txtWSName_05.MaxLength = 50
        Me.txtWSName_05.Name = "txtWSName_05"
        Me.txtWSName_05.Size = New System.Drawing.Size(460, 31)
        Me.txtWSName_05.TabIndex = 5
        '
        'lblWSName_06
        '
        Me.lblWSName_06.AutoSize = True
        Me.lblWSName_06.Location = New System.Drawing.Point(80, 466)
        Me.lblWSName_06.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblWSName_06.Name = "lblWSName_06"
        Me.lblWSName_06.Size = New System.Drawing.Size(130, 24)
        Me.lblWSName_06.TabIndex = 26
        Me.lblWSName_06.Text = "卸問屋名 6"
        '
        'txtWSName_06
        '
        Me.txtWSName_06.Location = New System.Drawing.Point(300, 460)
        Me.txtWSName_06.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.txtWSName_06.MaxLength = 50
        Me.txtWSName_06.Name = "txtWSName_06"
        Me.txtWSName_06.Size = New System.Drawing.Size(460, 31)
        Me.txtWSName_06.TabIndex = 6
        '
        'lblWSName_07
        '
        Me.lblWSName_07.AutoSize = True
        Me.lblWSName_07.Location = New System.Drawing.Point(80, 510)
        Me.lblWSName_07.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblWSName_07.Name = "lblWSName_07"
        Me.lblWSName_07.Size = New System.Drawing.Size(130, 24)
        Me.lblWSName_07.TabIndex = 27
        Me.lblWSName_07.Text = "卸問屋名 7"
        '
        'txtWSName_07
        '
        Me.txtWSName_07.Location = New System.Drawing.Point(300, 504)
        Me.txtWSName_07.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.txtWSName_07.MaxLength = 50
        Me.txtWSName_07.Name = "txtWSName_07"
        Me.txtWSName_07.Size = New System.Drawing.Size(460, 31)
        Me.txtWSName_07.TabIndex = 7
        '
        'lblWSName_08
        '
        Me.lblWSName_08.AutoSize = True
        Me.lblWSName_08.Location = New System.Drawing.Point(80, 554)
        Me.lblWSName_08.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblWSName_08.Name = "lblWSName_08"
        Me.lblWSName_08.Size = New System.Drawing.Size(130, 24)
        Me.lblWSName_08.TabIndex = 28
        Me.lblWSName_08.Text = "卸問屋名 8"
        '
        'txtWSName_08
        '
        Me.txtWSName_08.Location = New System.Drawing.Point(300, 548)
        Me.txtWSName_08.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.txtWSName_08.MaxLength = 50
        Me.txtWSName_08.Name = "txtWSName_08"
        Me.txtWSName_08.Size = New System.Drawing.Size(460, 31)
        Me.txtWSName_08.TabIndex = 8
        '
        'lblWSName_09
        '
        Me.lblWSName_09.AutoSize = True
        Me.lblWSName_09.Location = New System.Drawing.Point(80, 598)
        Me.lblWSName_09.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblWSName_09.Name = "lblWSName_09"
        Me.lblWSName_09.Size = New System.Drawing.Size(130, 24)
        Me.lblWSName_09.TabIndex = 29
        Me.lblWSName_09.Text = "卸問屋名 9"
        '
        'txtWSName_09
        '
        Me.txtWSName_09.Location = New System.Drawing.Point(300, 592)
        Me.txtWSName_09.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.txtWSName_09.MaxLength = 50
        Me.txtWSName_09.Name = "txtWSName_09"
        Me.txtWSName_09.Size = New System.Drawing.Size(460, 31)
        Me.txtWSName_09.TabIndex = 9
        '
        'lblWSName_10
        '
        Me.lblWSName_10.AutoSize = True
        Me.lblWSName_10.Location = New System.Drawing.Point(80, 642)
        Me.lblWSName_10.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblWSName_10.Name = "lblWSName_10"
        Me.lblWSName_10.Size = New System.Drawing.Size(130, 24)
        Me.lblWSName_10.TabIndex = 30
        Me.lblWSName_10.Text = "卸問屋名 10"
        '
        'txtWSName_10
        '
        Me.txtWSName_10.Location = New System.Drawing.Point(300, 636)
        Me.txtWSName_10.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.txtWSName_10.MaxLength = 50
        Me.txtWSName_10.Name = "txtWSName_10"
        Me.txtWSName_10.Size = New System.Drawing.Size(460, 31)
        Me.txtWSName_10.TabIndex = 10
        '
        'btnDataSave
        '
        Me.btnDataSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnDataSave.Location = New System.Drawing.Point(800, 480)
        Me.btnDataSave.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.btnDataSave.Name = "btnDataSave"
        Me.btnDataSave.Size = New System.Drawing.Size(300, 70)
        Me.btnDataSave.TabIndex = 11
        Me.btnDataSave.Text = "登録"
        Me.btnDataSave.UseVisualStyleBackColor = False
        '
        'lblMessage
        '
        Me.lblMessage.AutoSize = True
        Me.lblMessage.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMessage.ForeColor = System.Drawing.Color.Red
        Me.lblMessage.Location = New System.Drawing.Point(780, 600)
        Me.lblMessage.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.Size = New System.Drawing.Size(0, 24)
        Me.lblMessage.TabIndex = 31
        Me.lblMessage.Text = ""
        '
        'WSName
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(13.0!, 24.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1550, 933)
        Me.Controls.Add(Me.lblMessage)
        Me.Controls.Add(Me.btnDataSave)
        Me.Controls.Add(Me.txtWSName_10)
        Me.Controls.Add(Me.lblWSName_10)
        Me.Controls.Add(Me.txtWSName_09)
        Me.Controls.Add(Me.lblWSName_09)
        Me.Controls.Add(Me.txtWSName_08)
        Me.Controls.Add(Me.lblWSName_08)
        Me.Controls.Add(Me.txtWSName_07)
        Me.Controls.Add(Me.lblWSName_07)
        Me.Controls.Add(Me.txtWSName_06)
        Me.Controls.Add(Me.lblWSName_06)
        Me.Controls.Add(Me.txtWSName_05)
        Me.Controls.Add(Me.lblWSName_05)
        Me.Controls.Add(Me.txtWSName_04)
        Me.Controls.Add(Me.lblWSName_04)
        Me.Controls.Add(Me.txtWSName_03)
        Me.Controls.Add(Me.lblWSName_03)
        Me.Controls.Add(Me.txtWSName_02)
        Me.Controls.Add(Me.lblWSName_02)
        Me.Controls.Add(Me.txtWSName_01)
        Me.Controls.Add(Me.lblWSName_01)
        Me.Controls.Add(Me.txtPhName)
        Me.Controls.Add(Me.lblPhName)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.lblExplanation)
        Me.Controls.Add(Me.btnBack)
        Me.Controls.Add(Me.btnHelp)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.Name = "WSName"
        Me.Text = "卸問屋名、識別名 入力"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnHelp As System.Windows.Forms.Button
    Friend WithEvents btnBack As System.Windows.Forms.Button
    Friend WithEvents lblExplanation As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblPhName As System.Windows.Forms.Label
    Friend WithEvents txtPhName As System.Windows.Forms.TextBox
    Friend WithEvents lblWSName_01 As System.Windows.Forms.Label
    Friend WithEvents txtWSName_01 As System.Windows.Forms.TextBox
    Friend WithEvents lblWSName_02 As System.Windows.Forms.Label
    Friend WithEvents txtWSName_02 As System.Windows.Forms.TextBox
    Friend WithEvents lblWSName_03 As System.Windows.Forms.Label
    Friend WithEvents txtWSName_03 As System.Windows.Forms.TextBox
    Friend WithEvents lblWSName_04 As System.Windows.Forms.Label
    Friend WithEvents txtWSName_04 As System.Windows.Forms.TextBox
    Friend WithEvents lblWSName_05 As System.Windows.Forms.Label
    Friend WithEvents txtWSName_05 As System.Windows.Forms.TextBox
    Friend WithEvents lblWSName_06 As System.Windows.Forms.Label
    Friend WithEvents txtWSName_06 As System.Windows.Forms.TextBox
    Friend WithEvents lblWSName_07 As System.Windows.Forms.Label
    Friend WithEvents txtWSName_07 As System.Windows.Forms.TextBox
    Friend WithEvents lblWSName_08 As System.Windows.Forms.Label
    Friend WithEvents txtWSName_08 As System.Windows.Forms.TextBox
    Friend WithEvents lblWSName_09 As System.Windows.Forms.Label
    Friend WithEvents txtWSName_09 As System.Windows.Forms.TextBox
    Friend WithEvents lblWSName_10 As System.Windows.Forms.Label
    Friend WithEvents txtWSName_10 As System.Windows.Forms.TextBox
    Friend WithEvents btnDataSave As System.Windows.Forms.Button
    Friend WithEvents lblMessage As System.Windows.Forms.Label
End Class
