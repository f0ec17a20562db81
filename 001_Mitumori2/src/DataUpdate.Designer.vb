<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DataUpdate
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DataUpdate))
        Me.btnPeriodUpdate = New System.Windows.Forms.Button()
        Me.btnLoadNHI = New System.Windows.Forms.Button()
        Me.btnBack = New System.Windows.Forms.Button()
        Me.lblExplanation = New System.Windows.Forms.Label()
        Me.btnHelp = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.btnLoadJAN = New System.Windows.Forms.Button()
        Me.btnWSName = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblNHI_Gai = New System.Windows.Forms.Label()
        Me.lblNHI_Shi = New System.Windows.Forms.Label()
        Me.lblDataGuide = New System.Windows.Forms.Label()
        Me.lblNHI_Nai = New System.Windows.Forms.Label()
        Me.lblNHI_Inj = New System.Windows.Forms.Label()
        Me.lblJANName = New System.Windows.Forms.Label()
        Me.pgbBar = New System.Windows.Forms.ProgressBar()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblFileLocation = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblNhiDataDate = New System.Windows.Forms.Label()
        Me.lblJanDataDate = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblLoad_Nai = New System.Windows.Forms.Label()
        Me.lblLoad_Pac = New System.Windows.Forms.Label()
        Me.lblLoad_Inj = New System.Windows.Forms.Label()
        Me.lblLoad_Gai = New System.Windows.Forms.Label()
        Me.lblLoad_Shi = New System.Windows.Forms.Label()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnPeriodUpdate
        '
        Me.btnPeriodUpdate.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnPeriodUpdate.Location = New System.Drawing.Point(1012, 682)
        Me.btnPeriodUpdate.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.btnPeriodUpdate.Name = "btnPeriodUpdate"
        Me.btnPeriodUpdate.Size = New System.Drawing.Size(390, 70)
        Me.btnPeriodUpdate.TabIndex = 21
        Me.btnPeriodUpdate.Text = "利用期限更新"
        Me.btnPeriodUpdate.UseVisualStyleBackColor = False
        '
        'btnLoadNHI
        '
        Me.btnLoadNHI.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnLoadNHI.Location = New System.Drawing.Point(1012, 440)
        Me.btnLoadNHI.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.btnLoadNHI.Name = "btnLoadNHI"
        Me.btnLoadNHI.Size = New System.Drawing.Size(390, 70)
        Me.btnLoadNHI.TabIndex = 20
        Me.btnLoadNHI.Text = "薬価基準データ 読込"
        Me.btnLoadNHI.UseVisualStyleBackColor = False
        '
        'btnBack
        '
        Me.btnBack.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnBack.Location = New System.Drawing.Point(1161, 140)
        Me.btnBack.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(243, 70)
        Me.btnBack.TabIndex = 19
        Me.btnBack.Text = "戻る"
        Me.btnBack.UseVisualStyleBackColor = False
        '
        'lblExplanation
        '
        Me.lblExplanation.AutoSize = True
        Me.lblExplanation.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblExplanation.ForeColor = System.Drawing.Color.Blue
        Me.lblExplanation.Location = New System.Drawing.Point(709, 250)
        Me.lblExplanation.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblExplanation.Name = "lblExplanation"
        Me.lblExplanation.Size = New System.Drawing.Size(247, 38)
        Me.lblExplanation.TabIndex = 18
        Me.lblExplanation.Text = "lblExplanation"
        '
        'btnHelp
        '
        Me.btnHelp.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnHelp.Location = New System.Drawing.Point(923, 26)
        Me.btnHelp.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(325, 68)
        Me.btnHelp.TabIndex = 17
        Me.btnHelp.Text = "ヘルプ"
        Me.btnHelp.UseVisualStyleBackColor = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(4, 4)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(331, 69)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 16
        Me.PictureBox1.TabStop = False
        '
        'btnLoadJAN
        '
        Me.btnLoadJAN.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnLoadJAN.Location = New System.Drawing.Point(1012, 320)
        Me.btnLoadJAN.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.btnLoadJAN.Name = "btnLoadJAN"
        Me.btnLoadJAN.Size = New System.Drawing.Size(390, 70)
        Me.btnLoadJAN.TabIndex = 22
        Me.btnLoadJAN.Text = "薬品包装データ 読込"
        Me.btnLoadJAN.UseVisualStyleBackColor = False
        '
        'btnWSName
        '
        Me.btnWSName.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnWSName.Location = New System.Drawing.Point(1012, 582)
        Me.btnWSName.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.btnWSName.Name = "btnWSName"
        Me.btnWSName.Size = New System.Drawing.Size(390, 70)
        Me.btnWSName.TabIndex = 23
        Me.btnWSName.Text = "卸問屋名、識別名 入力"
        Me.btnWSName.UseVisualStyleBackColor = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(186, 526)
        Me.Label12.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(130, 24)
        Me.Label12.TabIndex = 61
        Me.Label12.Text = "歯科用薬剤"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(186, 406)
        Me.Label11.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(82, 24)
        Me.Label11.TabIndex = 60
        Me.Label11.Text = "内用薬"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(186, 446)
        Me.Label10.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(82, 24)
        Me.Label10.TabIndex = 59
        Me.Label10.Text = "注射薬"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(186, 486)
        Me.Label9.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(82, 24)
        Me.Label9.TabIndex = 58
        Me.Label9.Text = "外用薬"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(147, 332)
        Me.Label8.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(115, 24)
        Me.Label8.TabIndex = 57
        Me.Label8.Text = "包装データ"
        '
        'lblNHI_Gai
        '
        Me.lblNHI_Gai.AutoSize = True
        Me.lblNHI_Gai.ForeColor = System.Drawing.Color.Red
        Me.lblNHI_Gai.Location = New System.Drawing.Point(349, 486)
        Me.lblNHI_Gai.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblNHI_Gai.Name = "lblNHI_Gai"
        Me.lblNHI_Gai.Size = New System.Drawing.Size(262, 24)
        Me.lblNHI_Gai.TabIndex = 56
        Me.lblNHI_Gai.Text = "「薬価ファイル」がありません"
        '
        'lblNHI_Shi
        '
        Me.lblNHI_Shi.AutoSize = True
        Me.lblNHI_Shi.ForeColor = System.Drawing.Color.Red
        Me.lblNHI_Shi.Location = New System.Drawing.Point(349, 526)
        Me.lblNHI_Shi.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblNHI_Shi.Name = "lblNHI_Shi"
        Me.lblNHI_Shi.Size = New System.Drawing.Size(262, 24)
        Me.lblNHI_Shi.TabIndex = 55
        Me.lblNHI_Shi.Text = "「薬価ファイル」がありません"
        '
        'lblDataGuide
        '
        Me.lblDataGuide.AutoSize = True
        Me.lblDataGuide.Location = New System.Drawing.Point(121, 614)
        Me.lblDataGuide.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblDataGuide.Name = "lblDataGuide"
        Me.lblDataGuide.Size = New System.Drawing.Size(106, 24)
        Me.lblDataGuide.TabIndex = 54
        Me.lblDataGuide.Text = "進行状況"
        '
        'lblNHI_Nai
        '
        Me.lblNHI_Nai.AutoSize = True
        Me.lblNHI_Nai.ForeColor = System.Drawing.Color.Red
        Me.lblNHI_Nai.Location = New System.Drawing.Point(349, 406)
        Me.lblNHI_Nai.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblNHI_Nai.Name = "lblNHI_Nai"
        Me.lblNHI_Nai.Size = New System.Drawing.Size(262, 24)
        Me.lblNHI_Nai.TabIndex = 51
        Me.lblNHI_Nai.Text = "「薬価ファイル」がありません"
        '
        'lblNHI_Inj
        '
        Me.lblNHI_Inj.AutoSize = True
        Me.lblNHI_Inj.ForeColor = System.Drawing.Color.Red
        Me.lblNHI_Inj.Location = New System.Drawing.Point(349, 446)
        Me.lblNHI_Inj.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblNHI_Inj.Name = "lblNHI_Inj"
        Me.lblNHI_Inj.Size = New System.Drawing.Size(262, 24)
        Me.lblNHI_Inj.TabIndex = 50
        Me.lblNHI_Inj.Text = "「薬価ファイル」がありません"
        '
        'lblJANName
        '
        Me.lblJANName.AutoSize = True
        Me.lblJANName.ForeColor = System.Drawing.Color.Red
        Me.lblJANName.Location = New System.Drawing.Point(310, 332)
        Me.lblJANName.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblJANName.Name = "lblJANName"
        Me.lblJANName.Size = New System.Drawing.Size(262, 24)
        Me.lblJANName.TabIndex = 49
        Me.lblJANName.Text = "「包装ファイル」がありません"
        '
        'pgbBar
        '
        Me.pgbBar.Location = New System.Drawing.Point(327, 648)
        Me.pgbBar.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.pgbBar.Name = "pgbBar"
        Me.pgbBar.Size = New System.Drawing.Size(522, 52)
        Me.pgbBar.TabIndex = 48
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(78, 296)
        Me.Label2.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(156, 24)
        Me.Label2.TabIndex = 47
        Me.Label2.Text = "読込ファイル名 "
        '
        'lblFileLocation
        '
        Me.lblFileLocation.AutoSize = True
        Me.lblFileLocation.Location = New System.Drawing.Point(293, 248)
        Me.lblFileLocation.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblFileLocation.Name = "lblFileLocation"
        Me.lblFileLocation.Size = New System.Drawing.Size(306, 24)
        Me.lblFileLocation.TabIndex = 46
        Me.lblFileLocation.Text = "C:\Mitumori2\薬価包装データ"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(80, 248)
        Me.Label1.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(182, 24)
        Me.Label1.TabIndex = 45
        Me.Label1.Text = "読込むフォルダ　 ："
        '
        'lblNhiDataDate
        '
        Me.lblNhiDataDate.AutoSize = True
        Me.lblNhiDataDate.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblNhiDataDate.Location = New System.Drawing.Point(1272, 518)
        Me.lblNhiDataDate.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblNhiDataDate.Name = "lblNhiDataDate"
        Me.lblNhiDataDate.Size = New System.Drawing.Size(228, 26)
        Me.lblNhiDataDate.TabIndex = 65
        Me.lblNhiDataDate.Text = "読込まれていません。"
        '
        'lblJanDataDate
        '
        Me.lblJanDataDate.AutoSize = True
        Me.lblJanDataDate.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJanDataDate.Location = New System.Drawing.Point(1276, 396)
        Me.lblJanDataDate.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblJanDataDate.Name = "lblJanDataDate"
        Me.lblJanDataDate.Size = New System.Drawing.Size(228, 26)
        Me.lblJanDataDate.TabIndex = 64
        Me.lblJanDataDate.Text = "読込まれていません。"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(1057, 518)
        Me.Label3.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(205, 26)
        Me.Label3.TabIndex = 63
        Me.Label3.Text = "薬価基準データ ： "
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(1062, 396)
        Me.Label4.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(205, 26)
        Me.Label4.TabIndex = 62
        Me.Label4.Text = "薬品包装データ ： "
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(147, 376)
        Me.Label5.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(106, 24)
        Me.Label5.TabIndex = 66
        Me.Label5.Text = "薬価基準"
        '
        'lblLoad_Nai
        '
        Me.lblLoad_Nai.AutoSize = True
        Me.lblLoad_Nai.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblLoad_Nai.ForeColor = System.Drawing.Color.Blue
        Me.lblLoad_Nai.Location = New System.Drawing.Point(641, 406)
        Me.lblLoad_Nai.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblLoad_Nai.Name = "lblLoad_Nai"
        Me.lblLoad_Nai.Size = New System.Drawing.Size(85, 24)
        Me.lblLoad_Nai.TabIndex = 67
        Me.lblLoad_Nai.Text = "読込可"
        Me.lblLoad_Nai.Visible = False
        '
        'lblLoad_Pac
        '
        Me.lblLoad_Pac.AutoSize = True
        Me.lblLoad_Pac.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblLoad_Pac.ForeColor = System.Drawing.Color.Blue
        Me.lblLoad_Pac.Location = New System.Drawing.Point(641, 332)
        Me.lblLoad_Pac.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblLoad_Pac.Name = "lblLoad_Pac"
        Me.lblLoad_Pac.Size = New System.Drawing.Size(85, 24)
        Me.lblLoad_Pac.TabIndex = 68
        Me.lblLoad_Pac.Text = "読込可"
        Me.lblLoad_Pac.Visible = False
        '
        'lblLoad_Inj
        '
        Me.lblLoad_Inj.AutoSize = True
        Me.lblLoad_Inj.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblLoad_Inj.ForeColor = System.Drawing.Color.Blue
        Me.lblLoad_Inj.Location = New System.Drawing.Point(641, 446)
        Me.lblLoad_Inj.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblLoad_Inj.Name = "lblLoad_Inj"
        Me.lblLoad_Inj.Size = New System.Drawing.Size(85, 24)
        Me.lblLoad_Inj.TabIndex = 69
        Me.lblLoad_Inj.Text = "読込可"
        Me.lblLoad_Inj.Visible = False
        '
        'lblLoad_Gai
        '
        Me.lblLoad_Gai.AutoSize = True
        Me.lblLoad_Gai.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblLoad_Gai.ForeColor = System.Drawing.Color.Blue
        Me.lblLoad_Gai.Location = New System.Drawing.Point(641, 486)
        Me.lblLoad_Gai.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblLoad_Gai.Name = "lblLoad_Gai"
        Me.lblLoad_Gai.Size = New System.Drawing.Size(85, 24)
        Me.lblLoad_Gai.TabIndex = 70
        Me.lblLoad_Gai.Text = "読込可"
        Me.lblLoad_Gai.Visible = False
        '
        'lblLoad_Shi
        '
        Me.lblLoad_Shi.AutoSize = True
        Me.lblLoad_Shi.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblLoad_Shi.ForeColor = System.Drawing.Color.Blue
        Me.lblLoad_Shi.Location = New System.Drawing.Point(641, 526)
        Me.lblLoad_Shi.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblLoad_Shi.Name = "lblLoad_Shi"
        Me.lblLoad_Shi.Size = New System.Drawing.Size(85, 24)
        Me.lblLoad_Shi.TabIndex = 71
        Me.lblLoad_Shi.Text = "読込可"
        Me.lblLoad_Shi.Visible = False
        '
        'DataUpdate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(13.0!, 24.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1550, 933)
        Me.Controls.Add(Me.lblLoad_Shi)
        Me.Controls.Add(Me.lblLoad_Gai)
        Me.Controls.Add(Me.lblLoad_Inj)
        Me.Controls.Add(Me.lblLoad_Pac)
        Me.Controls.Add(Me.lblLoad_Nai)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.lblNhiDataDate)
        Me.Controls.Add(Me.lblJanDataDate)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.lblNHI_Gai)
        Me.Controls.Add(Me.lblNHI_Shi)
        Me.Controls.Add(Me.lblDataGuide)
        Me.Controls.Add(Me.lblNHI_Nai)
        Me.Controls.Add(Me.lblNHI_Inj)
        Me.Controls.Add(Me.lblJANName)
        Me.Controls.Add(Me.pgbBar)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblFileLocation)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnWSName)
        Me.Controls.Add(Me.btnLoadJAN)
        Me.Controls.Add(Me.btnPeriodUpdate)
        Me.Controls.Add(Me.btnLoadNHI)
        Me.Controls.Add(Me.btnBack)
        Me.Controls.Add(Me.lblExplanation)
        Me.Controls.Add(Me.btnHelp)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.Name = "DataUpdate"
        Me.Text = "基本データ 更新"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnPeriodUpdate As System.Windows.Forms.Button
    Friend WithEvents btnLoadNHI As System.Windows.Forms.Button
    Friend WithEvents btnBack As System.Windows.Forms.Button
    Friend WithEvents lblExplanation As System.Windows.Forms.Label
    Friend WithEvents btnHelp As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents btnLoadJAN As System.Windows.Forms.Button
    Friend WithEvents btnWSName As System.Windows.Forms.Button
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lblNHI_Gai As System.Windows.Forms.Label
    Friend WithEvents lblNHI_Shi As System.Windows.Forms.Label
    Friend WithEvents lblDataGuide As System.Windows.Forms.Label
    Friend WithEvents lblNHI_Nai As System.Windows.Forms.Label
    Friend WithEvents lblNHI_Inj As System.Windows.Forms.Label
    Friend WithEvents lblJANName As System.Windows.Forms.Label
    Friend WithEvents pgbBar As System.Windows.Forms.ProgressBar
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblFileLocation As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblNhiDataDate As System.Windows.Forms.Label
    Friend WithEvents lblJanDataDate As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblLoad_Nai As System.Windows.Forms.Label
    Friend WithEvents lblLoad_Pac As System.Windows.Forms.Label
    Friend WithEvents lblLoad_Inj As System.Windows.Forms.Label
    Friend WithEvents lblLoad_Gai As System.Windows.Forms.Label
    Friend WithEvents lblLoad_Shi As System.Windows.Forms.Label
End Class
