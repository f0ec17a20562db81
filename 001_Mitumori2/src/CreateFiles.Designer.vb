<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CreateFiles
    Inherits System.Windows.Forms.Form

    'Form はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CreateFiles))
        Me.btnCreateFile = New System.Windows.Forms.Button()
        Me.btnBack = New System.Windows.Forms.Button()
        Me.lblExplanation = New System.Windows.Forms.Label()
        Me.btnHelp = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.lblGuide3 = New System.Windows.Forms.Label()
        Me.lblGuide2 = New System.Windows.Forms.Label()
        Me.lblWSName_10 = New System.Windows.Forms.Label()
        Me.lblWSName_01 = New System.Windows.Forms.Label()
        Me.lblWSName_09 = New System.Windows.Forms.Label()
        Me.lblWSName_08 = New System.Windows.Forms.Label()
        Me.lblWSName_07 = New System.Windows.Forms.Label()
        Me.lblWSName_06 = New System.Windows.Forms.Label()
        Me.lblWSName_05 = New System.Windows.Forms.Label()
        Me.lblWSName_04 = New System.Windows.Forms.Label()
        Me.lblWSName_03 = New System.Windows.Forms.Label()
        Me.lblWSName_02 = New System.Windows.Forms.Label()
        Me.lblPhName = New System.Windows.Forms.Label()
        Me.lblGuide = New System.Windows.Forms.Label()
        Me.lblCaution = New System.Windows.Forms.Label()
        Me.lblMitPrdNo = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblWSCode_10 = New System.Windows.Forms.Label()
        Me.lblWSCode_01 = New System.Windows.Forms.Label()
        Me.lblWSCode_09 = New System.Windows.Forms.Label()
        Me.lblWSCode_08 = New System.Windows.Forms.Label()
        Me.lblWSCode_07 = New System.Windows.Forms.Label()
        Me.lblWSCode_06 = New System.Windows.Forms.Label()
        Me.lblWSCode_05 = New System.Windows.Forms.Label()
        Me.lblWSCode_04 = New System.Windows.Forms.Label()
        Me.lblWSCode_03 = New System.Windows.Forms.Label()
        Me.lblWSCode_02 = New System.Windows.Forms.Label()
        Me.rbnNHI = New System.Windows.Forms.RadioButton()
        Me.rbnCompaund = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.pgbCreate = New System.Windows.Forms.ProgressBar()
        Me.Label3 = New System.Windows.Forms.Label()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCreateFile
        '
        Me.btnCreateFile.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnCreateFile.Location = New System.Drawing.Point(658, 640)
        Me.btnCreateFile.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.btnCreateFile.Name = "btnCreateFile"
        Me.btnCreateFile.Size = New System.Drawing.Size(390, 68)
        Me.btnCreateFile.TabIndex = 20
        Me.btnCreateFile.Text = "見積ファイル作成"
        Me.btnCreateFile.UseVisualStyleBackColor = False
        '
        'btnBack
        '
        Me.btnBack.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnBack.Location = New System.Drawing.Point(1181, 157)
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
        Me.lblExplanation.Location = New System.Drawing.Point(570, 168)
        Me.lblExplanation.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblExplanation.Name = "lblExplanation"
        Me.lblExplanation.Size = New System.Drawing.Size(247, 38)
        Me.lblExplanation.TabIndex = 18
        Me.lblExplanation.Text = "lblExplanation"
        '
        'btnHelp
        '
        Me.btnHelp.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnHelp.Location = New System.Drawing.Point(921, 28)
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
        Me.PictureBox1.Location = New System.Drawing.Point(2, 6)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(331, 69)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 16
        Me.PictureBox1.TabStop = False
        '
        'lblGuide3
        '
        Me.lblGuide3.AutoSize = True
        Me.lblGuide3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblGuide3.Location = New System.Drawing.Point(1031, 408)
        Me.lblGuide3.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblGuide3.Name = "lblGuide3"
        Me.lblGuide3.Size = New System.Drawing.Size(110, 24)
        Me.lblGuide3.TabIndex = 35
        Me.lblGuide3.Text = "lblGuide3"
        Me.lblGuide3.Visible = False
        '
        'lblGuide2
        '
        Me.lblGuide2.AutoSize = True
        Me.lblGuide2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblGuide2.Location = New System.Drawing.Point(1031, 378)
        Me.lblGuide2.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblGuide2.Name = "lblGuide2"
        Me.lblGuide2.Size = New System.Drawing.Size(110, 24)
        Me.lblGuide2.TabIndex = 34
        Me.lblGuide2.Text = "lblGuide2"
        Me.lblGuide2.Visible = False
        '
        'lblWSName_10
        '
        Me.lblWSName_10.AutoSize = True
        Me.lblWSName_10.Location = New System.Drawing.Point(127, 697)
        Me.lblWSName_10.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblWSName_10.Name = "lblWSName_10"
        Me.lblWSName_10.Size = New System.Drawing.Size(151, 24)
        Me.lblWSName_10.TabIndex = 33
        Me.lblWSName_10.Text = "lblWSName_10"
        '
        'lblWSName_01
        '
        Me.lblWSName_01.AutoSize = True
        Me.lblWSName_01.Location = New System.Drawing.Point(127, 337)
        Me.lblWSName_01.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblWSName_01.Name = "lblWSName_01"
        Me.lblWSName_01.Size = New System.Drawing.Size(151, 24)
        Me.lblWSName_01.TabIndex = 32
        Me.lblWSName_01.Text = "lblWSName_01"
        '
        'lblWSName_09
        '
        Me.lblWSName_09.AutoSize = True
        Me.lblWSName_09.Location = New System.Drawing.Point(127, 657)
        Me.lblWSName_09.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblWSName_09.Name = "lblWSName_09"
        Me.lblWSName_09.Size = New System.Drawing.Size(151, 24)
        Me.lblWSName_09.TabIndex = 31
        Me.lblWSName_09.Text = "lblWSName_09"
        '
        'lblWSName_08
        '
        Me.lblWSName_08.AutoSize = True
        Me.lblWSName_08.Location = New System.Drawing.Point(127, 617)
        Me.lblWSName_08.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblWSName_08.Name = "lblWSName_08"
        Me.lblWSName_08.Size = New System.Drawing.Size(151, 24)
        Me.lblWSName_08.TabIndex = 30
        Me.lblWSName_08.Text = "lblWSName_08"
        '
        'lblWSName_07
        '
        Me.lblWSName_07.AutoSize = True
        Me.lblWSName_07.Location = New System.Drawing.Point(127, 577)
        Me.lblWSName_07.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblWSName_07.Name = "lblWSName_07"
        Me.lblWSName_07.Size = New System.Drawing.Size(151, 24)
        Me.lblWSName_07.TabIndex = 29
        Me.lblWSName_07.Text = "lblWSName_07"
        '
        'lblWSName_06
        '
        Me.lblWSName_06.AutoSize = True
        Me.lblWSName_06.Location = New System.Drawing.Point(127, 537)
        Me.lblWSName_06.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblWSName_06.Name = "lblWSName_06"
        Me.lblWSName_06.Size = New System.Drawing.Size(151, 24)
        Me.lblWSName_06.TabIndex = 28
        Me.lblWSName_06.Text = "lblWSName_06"
        '
        'lblWSName_05
        '
        Me.lblWSName_05.AutoSize = True
        Me.lblWSName_05.Location = New System.Drawing.Point(127, 497)
        Me.lblWSName_05.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblWSName_05.Name = "lblWSName_05"
        Me.lblWSName_05.Size = New System.Drawing.Size(151, 24)
        Me.lblWSName_05.TabIndex = 27
        Me.lblWSName_05.Text = "lblWSName_05"
        '
        'lblWSName_04
        '
        Me.lblWSName_04.AutoSize = True
        Me.lblWSName_04.Location = New System.Drawing.Point(127, 457)
        Me.lblWSName_04.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblWSName_04.Name = "lblWSName_04"
        Me.lblWSName_04.Size = New System.Drawing.Size(151, 24)
        Me.lblWSName_04.TabIndex = 26
        Me.lblWSName_04.Text = "lblWSName_04"
        '
        'lblWSName_03
        '
        Me.lblWSName_03.AutoSize = True
        Me.lblWSName_03.Location = New System.Drawing.Point(127, 417)
        Me.lblWSName_03.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblWSName_03.Name = "lblWSName_03"
        Me.lblWSName_03.Size = New System.Drawing.Size(151, 24)
        Me.lblWSName_03.TabIndex = 25
        Me.lblWSName_03.Text = "lblWSName_03"
        '
        'lblWSName_02
        '
        Me.lblWSName_02.AutoSize = True
        Me.lblWSName_02.Location = New System.Drawing.Point(127, 377)
        Me.lblWSName_02.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblWSName_02.Name = "lblWSName_02"
        Me.lblWSName_02.Size = New System.Drawing.Size(151, 24)
        Me.lblWSName_02.TabIndex = 24
        Me.lblWSName_02.Text = "lblWSName_02"
        '
        'lblPhName
        '
        Me.lblPhName.AutoSize = True
        Me.lblPhName.Location = New System.Drawing.Point(93, 281)
        Me.lblPhName.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblPhName.Name = "lblPhName"
        Me.lblPhName.Size = New System.Drawing.Size(115, 24)
        Me.lblPhName.TabIndex = 23
        Me.lblPhName.Text = "lblPhName"
        '
        'lblGuide
        '
        Me.lblGuide.AutoSize = True
        Me.lblGuide.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblGuide.Location = New System.Drawing.Point(1031, 348)
        Me.lblGuide.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblGuide.Name = "lblGuide"
        Me.lblGuide.Size = New System.Drawing.Size(97, 24)
        Me.lblGuide.TabIndex = 22
        Me.lblGuide.Text = "lblGuide"
        Me.lblGuide.Visible = False
        '
        'lblCaution
        '
        Me.lblCaution.AutoSize = True
        Me.lblCaution.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCaution.ForeColor = System.Drawing.Color.Red
        Me.lblCaution.Location = New System.Drawing.Point(559, 301)
        Me.lblCaution.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblCaution.Name = "lblCaution"
        Me.lblCaution.Size = New System.Drawing.Size(157, 33)
        Me.lblCaution.TabIndex = 41
        Me.lblCaution.Text = "lblCaution"
        Me.lblCaution.Visible = False
        '
        'lblMitPrdNo
        '
        Me.lblMitPrdNo.AutoSize = True
        Me.lblMitPrdNo.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMitPrdNo.ForeColor = System.Drawing.Color.Red
        Me.lblMitPrdNo.Location = New System.Drawing.Point(718, 499)
        Me.lblMitPrdNo.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblMitPrdNo.Name = "lblMitPrdNo"
        Me.lblMitPrdNo.Size = New System.Drawing.Size(182, 33)
        Me.lblMitPrdNo.TabIndex = 40
        Me.lblMitPrdNo.Text = "lblMitPrdNo"
        Me.lblMitPrdNo.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(503, 253)
        Me.Label4.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(681, 24)
        Me.Label4.TabIndex = 39
        Me.Label4.Text = "見積依頼する卸問屋さん毎の名称のついたExcelファイルを作成します。"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(592, 588)
        Me.Label2.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(778, 24)
        Me.Label2.TabIndex = 37
        Me.Label2.Text = "見積依頼ファイルを回収、集計するときは「回収読込」フォルダにコピーしてください。"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(592, 548)
        Me.Label1.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(716, 24)
        Me.Label1.TabIndex = 36
        Me.Label1.Text = "ドライブCの「Mitumori2」フォルダ内の「見積依頼」にファイルが作成されます。"
        '
        'lblWSCode_10
        '
        Me.lblWSCode_10.AutoSize = True
        Me.lblWSCode_10.Location = New System.Drawing.Point(16, 697)
        Me.lblWSCode_10.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblWSCode_10.Name = "lblWSCode_10"
        Me.lblWSCode_10.Size = New System.Drawing.Size(147, 24)
        Me.lblWSCode_10.TabIndex = 51
        Me.lblWSCode_10.Text = "lblWSCode_10"
        Me.lblWSCode_10.Visible = False
        '
        'lblWSCode_01
        '
        Me.lblWSCode_01.AutoSize = True
        Me.lblWSCode_01.Location = New System.Drawing.Point(16, 337)
        Me.lblWSCode_01.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblWSCode_01.Name = "lblWSCode_01"
        Me.lblWSCode_01.Size = New System.Drawing.Size(147, 24)
        Me.lblWSCode_01.TabIndex = 50
        Me.lblWSCode_01.Text = "lblWSCode_01"
        Me.lblWSCode_01.Visible = False
        '
        'lblWSCode_09
        '
        Me.lblWSCode_09.AutoSize = True
        Me.lblWSCode_09.Location = New System.Drawing.Point(16, 657)
        Me.lblWSCode_09.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblWSCode_09.Name = "lblWSCode_09"
        Me.lblWSCode_09.Size = New System.Drawing.Size(147, 24)
        Me.lblWSCode_09.TabIndex = 49
        Me.lblWSCode_09.Text = "lblWSCode_09"
        Me.lblWSCode_09.Visible = False
        '
        'lblWSCode_08
        '
        Me.lblWSCode_08.AutoSize = True
        Me.lblWSCode_08.Location = New System.Drawing.Point(16, 617)
        Me.lblWSCode_08.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblWSCode_08.Name = "lblWSCode_08"
        Me.lblWSCode_08.Size = New System.Drawing.Size(147, 24)
        Me.lblWSCode_08.TabIndex = 48
        Me.lblWSCode_08.Text = "lblWSCode_08"
        Me.lblWSCode_08.Visible = False
        '
        'lblWSCode_07
        '
        Me.lblWSCode_07.AutoSize = True
        Me.lblWSCode_07.Location = New System.Drawing.Point(16, 577)
        Me.lblWSCode_07.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblWSCode_07.Name = "lblWSCode_07"
        Me.lblWSCode_07.Size = New System.Drawing.Size(147, 24)
        Me.lblWSCode_07.TabIndex = 47
        Me.lblWSCode_07.Text = "lblWSCode_07"
        Me.lblWSCode_07.Visible = False
        '
        'lblWSCode_06
        '
        Me.lblWSCode_06.AutoSize = True
        Me.lblWSCode_06.Location = New System.Drawing.Point(16, 537)
        Me.lblWSCode_06.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblWSCode_06.Name = "lblWSCode_06"
        Me.lblWSCode_06.Size = New System.Drawing.Size(147, 24)
        Me.lblWSCode_06.TabIndex = 46
        Me.lblWSCode_06.Text = "lblWSCode_06"
        Me.lblWSCode_06.Visible = False
        '
        'lblWSCode_05
        '
        Me.lblWSCode_05.AutoSize = True
        Me.lblWSCode_05.Location = New System.Drawing.Point(16, 497)
        Me.lblWSCode_05.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblWSCode_05.Name = "lblWSCode_05"
        Me.lblWSCode_05.Size = New System.Drawing.Size(147, 24)
        Me.lblWSCode_05.TabIndex = 45
        Me.lblWSCode_05.Text = "lblWSCode_05"
        Me.lblWSCode_05.Visible = False
        '
        'lblWSCode_04
        '
        Me.lblWSCode_04.AutoSize = True
        Me.lblWSCode_04.Location = New System.Drawing.Point(16, 457)
        Me.lblWSCode_04.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblWSCode_04.Name = "lblWSCode_04"
        Me.lblWSCode_04.Size = New System.Drawing.Size(147, 24)
        Me.lblWSCode_04.TabIndex = 44
        Me.lblWSCode_04.Text = "lblWSCode_04"
        Me.lblWSCode_04.Visible = False
        '
        'lblWSCode_03
        '
        Me.lblWSCode_03.AutoSize = True
        Me.lblWSCode_03.Location = New System.Drawing.Point(16, 417)
        Me.lblWSCode_03.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblWSCode_03.Name = "lblWSCode_03"
        Me.lblWSCode_03.Size = New System.Drawing.Size(147, 24)
        Me.lblWSCode_03.TabIndex = 43
        Me.lblWSCode_03.Text = "lblWSCode_03"
        Me.lblWSCode_03.Visible = False
        '
        'lblWSCode_02
        '
        Me.lblWSCode_02.AutoSize = True
        Me.lblWSCode_02.Location = New System.Drawing.Point(16, 377)
        Me.lblWSCode_02.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblWSCode_02.Name = "lblWSCode_02"
        Me.lblWSCode_02.Size = New System.Drawing.Size(147, 24)
        Me.lblWSCode_02.TabIndex = 42
        Me.lblWSCode_02.Text = "lblWSCode_02"
        Me.lblWSCode_02.Visible = False
        '
        'rbnNHI
        '
        Me.rbnNHI.AutoSize = True
        Me.rbnNHI.Checked = True
        Me.rbnNHI.Location = New System.Drawing.Point(27, 35)
        Me.rbnNHI.Name = "rbnNHI"
        Me.rbnNHI.Size = New System.Drawing.Size(347, 28)
        Me.rbnNHI.TabIndex = 52
        Me.rbnNHI.TabStop = True
        Me.rbnNHI.Text = "読込んだ品目の全包装に対して"
        Me.rbnNHI.UseVisualStyleBackColor = True
        '
        'rbnCompaund
        '
        Me.rbnCompaund.AutoSize = True
        Me.rbnCompaund.Location = New System.Drawing.Point(27, 69)
        Me.rbnCompaund.Name = "rbnCompaund"
        Me.rbnCompaund.Size = New System.Drawing.Size(285, 28)
        Me.rbnCompaund.TabIndex = 53
        Me.rbnCompaund.Text = "ジェネリック品目に対しても"
        Me.rbnCompaund.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbnCompaund)
        Me.GroupBox1.Controls.Add(Me.rbnNHI)
        Me.GroupBox1.Location = New System.Drawing.Point(565, 360)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(439, 115)
        Me.GroupBox1.TabIndex = 54
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "見積品目 拡張オプション"
        '
        'pgbCreate
        '
        Me.pgbCreate.Location = New System.Drawing.Point(709, 751)
        Me.pgbCreate.Name = "pgbCreate"
        Me.pgbCreate.Size = New System.Drawing.Size(604, 46)
        Me.pgbCreate.TabIndex = 56
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(573, 760)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(106, 24)
        Me.Label3.TabIndex = 57
        Me.Label3.Text = "作成状況"
        '
        'CreateFiles
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(13.0!, 24.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1482, 873)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.pgbCreate)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.lblWSCode_10)
        Me.Controls.Add(Me.lblWSCode_01)
        Me.Controls.Add(Me.lblWSCode_09)
        Me.Controls.Add(Me.lblWSCode_08)
        Me.Controls.Add(Me.lblWSCode_07)
        Me.Controls.Add(Me.lblWSCode_06)
        Me.Controls.Add(Me.lblWSCode_05)
        Me.Controls.Add(Me.lblWSCode_04)
        Me.Controls.Add(Me.lblWSCode_03)
        Me.Controls.Add(Me.lblWSCode_02)
        Me.Controls.Add(Me.lblCaution)
        Me.Controls.Add(Me.lblMitPrdNo)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblGuide3)
        Me.Controls.Add(Me.lblGuide2)
        Me.Controls.Add(Me.lblWSName_10)
        Me.Controls.Add(Me.lblWSName_01)
        Me.Controls.Add(Me.lblWSName_09)
        Me.Controls.Add(Me.lblWSName_08)
        Me.Controls.Add(Me.lblWSName_07)
        Me.Controls.Add(Me.lblWSName_06)
        Me.Controls.Add(Me.lblWSName_05)
        Me.Controls.Add(Me.lblWSName_04)
        Me.Controls.Add(Me.lblWSName_03)
        Me.Controls.Add(Me.lblWSName_02)
        Me.Controls.Add(Me.lblPhName)
        Me.Controls.Add(Me.lblGuide)
        Me.Controls.Add(Me.btnCreateFile)
        Me.Controls.Add(Me.btnBack)
        Me.Controls.Add(Me.lblExplanation)
        Me.Controls.Add(Me.btnHelp)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.Name = "CreateFiles"
        Me.Text = "見積依頼ファイル作成"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnCreateFile As System.Windows.Forms.Button
    Friend WithEvents btnBack As System.Windows.Forms.Button
    Friend WithEvents lblExplanation As System.Windows.Forms.Label
    Friend WithEvents btnHelp As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblGuide3 As System.Windows.Forms.Label
    Friend WithEvents lblGuide2 As System.Windows.Forms.Label
    Friend WithEvents lblWSName_10 As System.Windows.Forms.Label
    Friend WithEvents lblWSName_01 As System.Windows.Forms.Label
    Friend WithEvents lblWSName_09 As System.Windows.Forms.Label
    Friend WithEvents lblWSName_08 As System.Windows.Forms.Label
    Friend WithEvents lblWSName_07 As System.Windows.Forms.Label
    Friend WithEvents lblWSName_06 As System.Windows.Forms.Label
    Friend WithEvents lblWSName_05 As System.Windows.Forms.Label
    Friend WithEvents lblWSName_04 As System.Windows.Forms.Label
    Friend WithEvents lblWSName_03 As System.Windows.Forms.Label
    Friend WithEvents lblWSName_02 As System.Windows.Forms.Label
    Friend WithEvents lblPhName As System.Windows.Forms.Label
    Friend WithEvents lblGuide As System.Windows.Forms.Label
    Friend WithEvents lblCaution As System.Windows.Forms.Label
    Friend WithEvents lblMitPrdNo As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblWSCode_10 As System.Windows.Forms.Label
    Friend WithEvents lblWSCode_01 As System.Windows.Forms.Label
    Friend WithEvents lblWSCode_09 As System.Windows.Forms.Label
    Friend WithEvents lblWSCode_08 As System.Windows.Forms.Label
    Friend WithEvents lblWSCode_07 As System.Windows.Forms.Label
    Friend WithEvents lblWSCode_06 As System.Windows.Forms.Label
    Friend WithEvents lblWSCode_05 As System.Windows.Forms.Label
    Friend WithEvents lblWSCode_04 As System.Windows.Forms.Label
    Friend WithEvents lblWSCode_03 As System.Windows.Forms.Label
    Friend WithEvents lblWSCode_02 As System.Windows.Forms.Label
    Friend WithEvents rbnNHI As System.Windows.Forms.RadioButton
    Friend WithEvents rbnCompaund As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents pgbCreate As System.Windows.Forms.ProgressBar
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
