<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CollectFiles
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CollectFiles))
        Me.btnLoadCalc = New System.Windows.Forms.Button()
        Me.btnBack = New System.Windows.Forms.Button()
        Me.lblExplanation = New System.Windows.Forms.Label()
        Me.btnHelp = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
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
        Me.lblGuide3 = New System.Windows.Forms.Label()
        Me.lblGuide2 = New System.Windows.Forms.Label()
        Me.lblPhName = New System.Windows.Forms.Label()
        Me.lblGuide = New System.Windows.Forms.Label()
        Me.lblCaution = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblExist_10 = New System.Windows.Forms.Label()
        Me.lblExist_01 = New System.Windows.Forms.Label()
        Me.lblExist_09 = New System.Windows.Forms.Label()
        Me.lblExist_08 = New System.Windows.Forms.Label()
        Me.lblExist_07 = New System.Windows.Forms.Label()
        Me.lblExist_06 = New System.Windows.Forms.Label()
        Me.lblExist_05 = New System.Windows.Forms.Label()
        Me.lblExist_04 = New System.Windows.Forms.Label()
        Me.lblExist_03 = New System.Windows.Forms.Label()
        Me.lblExist_02 = New System.Windows.Forms.Label()
        Me.pgbLoad = New System.Windows.Forms.ProgressBar()
        Me.pgbJudge = New System.Windows.Forms.ProgressBar()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblCalcDate = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblWSCode2_10 = New System.Windows.Forms.Label()
        Me.lblWSCode2_01 = New System.Windows.Forms.Label()
        Me.lblWSCode2_09 = New System.Windows.Forms.Label()
        Me.lblWSCode2_08 = New System.Windows.Forms.Label()
        Me.lblWSCode2_07 = New System.Windows.Forms.Label()
        Me.lblWSCode2_06 = New System.Windows.Forms.Label()
        Me.lblWSCode2_05 = New System.Windows.Forms.Label()
        Me.lblWSCode2_04 = New System.Windows.Forms.Label()
        Me.lblWSCode2_03 = New System.Windows.Forms.Label()
        Me.lblWSCode2_02 = New System.Windows.Forms.Label()
        Me.btnResultSave = New System.Windows.Forms.Button()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnLoadCalc
        '
        Me.btnLoadCalc.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnLoadCalc.Location = New System.Drawing.Point(1049, 425)
        Me.btnLoadCalc.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.btnLoadCalc.Name = "btnLoadCalc"
        Me.btnLoadCalc.Size = New System.Drawing.Size(347, 68)
        Me.btnLoadCalc.TabIndex = 20
        Me.btnLoadCalc.Text = "回収見積ファイル読込、集計"
        Me.btnLoadCalc.UseVisualStyleBackColor = False
        '
        'btnBack
        '
        Me.btnBack.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnBack.Location = New System.Drawing.Point(1171, 196)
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
        Me.lblExplanation.Location = New System.Drawing.Point(713, 140)
        Me.lblExplanation.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblExplanation.Name = "lblExplanation"
        Me.lblExplanation.Size = New System.Drawing.Size(247, 38)
        Me.lblExplanation.TabIndex = 18
        Me.lblExplanation.Text = "lblExplanation"
        '
        'btnHelp
        '
        Me.btnHelp.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnHelp.Location = New System.Drawing.Point(921, 26)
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
        Me.PictureBox1.Location = New System.Drawing.Point(2, 4)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(331, 69)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 16
        Me.PictureBox1.TabStop = False
        '
        'lblWSCode_10
        '
        Me.lblWSCode_10.AutoSize = True
        Me.lblWSCode_10.Location = New System.Drawing.Point(441, 722)
        Me.lblWSCode_10.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblWSCode_10.Name = "lblWSCode_10"
        Me.lblWSCode_10.Size = New System.Drawing.Size(147, 24)
        Me.lblWSCode_10.TabIndex = 71
        Me.lblWSCode_10.Text = "lblWSCode_10"
        Me.lblWSCode_10.Visible = False
        '
        'lblWSCode_01
        '
        Me.lblWSCode_01.AutoSize = True
        Me.lblWSCode_01.Location = New System.Drawing.Point(441, 362)
        Me.lblWSCode_01.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblWSCode_01.Name = "lblWSCode_01"
        Me.lblWSCode_01.Size = New System.Drawing.Size(147, 24)
        Me.lblWSCode_01.TabIndex = 70
        Me.lblWSCode_01.Text = "lblWSCode_01"
        Me.lblWSCode_01.Visible = False
        '
        'lblWSCode_09
        '
        Me.lblWSCode_09.AutoSize = True
        Me.lblWSCode_09.Location = New System.Drawing.Point(441, 682)
        Me.lblWSCode_09.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblWSCode_09.Name = "lblWSCode_09"
        Me.lblWSCode_09.Size = New System.Drawing.Size(147, 24)
        Me.lblWSCode_09.TabIndex = 69
        Me.lblWSCode_09.Text = "lblWSCode_09"
        Me.lblWSCode_09.Visible = False
        '
        'lblWSCode_08
        '
        Me.lblWSCode_08.AutoSize = True
        Me.lblWSCode_08.Location = New System.Drawing.Point(441, 642)
        Me.lblWSCode_08.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblWSCode_08.Name = "lblWSCode_08"
        Me.lblWSCode_08.Size = New System.Drawing.Size(147, 24)
        Me.lblWSCode_08.TabIndex = 68
        Me.lblWSCode_08.Text = "lblWSCode_08"
        Me.lblWSCode_08.Visible = False
        '
        'lblWSCode_07
        '
        Me.lblWSCode_07.AutoSize = True
        Me.lblWSCode_07.Location = New System.Drawing.Point(441, 602)
        Me.lblWSCode_07.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblWSCode_07.Name = "lblWSCode_07"
        Me.lblWSCode_07.Size = New System.Drawing.Size(147, 24)
        Me.lblWSCode_07.TabIndex = 67
        Me.lblWSCode_07.Text = "lblWSCode_07"
        Me.lblWSCode_07.Visible = False
        '
        'lblWSCode_06
        '
        Me.lblWSCode_06.AutoSize = True
        Me.lblWSCode_06.Location = New System.Drawing.Point(441, 562)
        Me.lblWSCode_06.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblWSCode_06.Name = "lblWSCode_06"
        Me.lblWSCode_06.Size = New System.Drawing.Size(147, 24)
        Me.lblWSCode_06.TabIndex = 66
        Me.lblWSCode_06.Text = "lblWSCode_06"
        Me.lblWSCode_06.Visible = False
        '
        'lblWSCode_05
        '
        Me.lblWSCode_05.AutoSize = True
        Me.lblWSCode_05.Location = New System.Drawing.Point(441, 522)
        Me.lblWSCode_05.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblWSCode_05.Name = "lblWSCode_05"
        Me.lblWSCode_05.Size = New System.Drawing.Size(147, 24)
        Me.lblWSCode_05.TabIndex = 65
        Me.lblWSCode_05.Text = "lblWSCode_05"
        Me.lblWSCode_05.Visible = False
        '
        'lblWSCode_04
        '
        Me.lblWSCode_04.AutoSize = True
        Me.lblWSCode_04.Location = New System.Drawing.Point(441, 482)
        Me.lblWSCode_04.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblWSCode_04.Name = "lblWSCode_04"
        Me.lblWSCode_04.Size = New System.Drawing.Size(147, 24)
        Me.lblWSCode_04.TabIndex = 64
        Me.lblWSCode_04.Text = "lblWSCode_04"
        Me.lblWSCode_04.Visible = False
        '
        'lblWSCode_03
        '
        Me.lblWSCode_03.AutoSize = True
        Me.lblWSCode_03.Location = New System.Drawing.Point(441, 442)
        Me.lblWSCode_03.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblWSCode_03.Name = "lblWSCode_03"
        Me.lblWSCode_03.Size = New System.Drawing.Size(147, 24)
        Me.lblWSCode_03.TabIndex = 63
        Me.lblWSCode_03.Text = "lblWSCode_03"
        Me.lblWSCode_03.Visible = False
        '
        'lblWSCode_02
        '
        Me.lblWSCode_02.AutoSize = True
        Me.lblWSCode_02.Location = New System.Drawing.Point(441, 402)
        Me.lblWSCode_02.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblWSCode_02.Name = "lblWSCode_02"
        Me.lblWSCode_02.Size = New System.Drawing.Size(147, 24)
        Me.lblWSCode_02.TabIndex = 62
        Me.lblWSCode_02.Text = "lblWSCode_02"
        Me.lblWSCode_02.Visible = False
        '
        'lblWSName_10
        '
        Me.lblWSName_10.AutoSize = True
        Me.lblWSName_10.Location = New System.Drawing.Point(199, 718)
        Me.lblWSName_10.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblWSName_10.Name = "lblWSName_10"
        Me.lblWSName_10.Size = New System.Drawing.Size(151, 24)
        Me.lblWSName_10.TabIndex = 61
        Me.lblWSName_10.Text = "lblWSName_10"
        '
        'lblWSName_01
        '
        Me.lblWSName_01.AutoSize = True
        Me.lblWSName_01.Location = New System.Drawing.Point(199, 358)
        Me.lblWSName_01.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblWSName_01.Name = "lblWSName_01"
        Me.lblWSName_01.Size = New System.Drawing.Size(151, 24)
        Me.lblWSName_01.TabIndex = 60
        Me.lblWSName_01.Text = "lblWSName_01"
        '
        'lblWSName_09
        '
        Me.lblWSName_09.AutoSize = True
        Me.lblWSName_09.Location = New System.Drawing.Point(199, 678)
        Me.lblWSName_09.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblWSName_09.Name = "lblWSName_09"
        Me.lblWSName_09.Size = New System.Drawing.Size(151, 24)
        Me.lblWSName_09.TabIndex = 59
        Me.lblWSName_09.Text = "lblWSName_09"
        '
        'lblWSName_08
        '
        Me.lblWSName_08.AutoSize = True
        Me.lblWSName_08.Location = New System.Drawing.Point(199, 638)
        Me.lblWSName_08.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblWSName_08.Name = "lblWSName_08"
        Me.lblWSName_08.Size = New System.Drawing.Size(151, 24)
        Me.lblWSName_08.TabIndex = 58
        Me.lblWSName_08.Text = "lblWSName_08"
        '
        'lblWSName_07
        '
        Me.lblWSName_07.AutoSize = True
        Me.lblWSName_07.Location = New System.Drawing.Point(199, 598)
        Me.lblWSName_07.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblWSName_07.Name = "lblWSName_07"
        Me.lblWSName_07.Size = New System.Drawing.Size(151, 24)
        Me.lblWSName_07.TabIndex = 57
        Me.lblWSName_07.Text = "lblWSName_07"
        '
        'lblWSName_06
        '
        Me.lblWSName_06.AutoSize = True
        Me.lblWSName_06.Location = New System.Drawing.Point(199, 558)
        Me.lblWSName_06.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblWSName_06.Name = "lblWSName_06"
        Me.lblWSName_06.Size = New System.Drawing.Size(151, 24)
        Me.lblWSName_06.TabIndex = 56
        Me.lblWSName_06.Text = "lblWSName_06"
        '
        'lblWSName_05
        '
        Me.lblWSName_05.AutoSize = True
        Me.lblWSName_05.Location = New System.Drawing.Point(199, 518)
        Me.lblWSName_05.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblWSName_05.Name = "lblWSName_05"
        Me.lblWSName_05.Size = New System.Drawing.Size(151, 24)
        Me.lblWSName_05.TabIndex = 55
        Me.lblWSName_05.Text = "lblWSName_05"
        '
        'lblWSName_04
        '
        Me.lblWSName_04.AutoSize = True
        Me.lblWSName_04.Location = New System.Drawing.Point(199, 478)
        Me.lblWSName_04.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblWSName_04.Name = "lblWSName_04"
        Me.lblWSName_04.Size = New System.Drawing.Size(151, 24)
        Me.lblWSName_04.TabIndex = 54
        Me.lblWSName_04.Text = "lblWSName_04"
        '
        'lblWSName_03
        '
        Me.lblWSName_03.AutoSize = True
        Me.lblWSName_03.Location = New System.Drawing.Point(199, 438)
        Me.lblWSName_03.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblWSName_03.Name = "lblWSName_03"
        Me.lblWSName_03.Size = New System.Drawing.Size(151, 24)
        Me.lblWSName_03.TabIndex = 53
        Me.lblWSName_03.Text = "lblWSName_03"
        '
        'lblWSName_02
        '
        Me.lblWSName_02.AutoSize = True
        Me.lblWSName_02.Location = New System.Drawing.Point(199, 398)
        Me.lblWSName_02.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblWSName_02.Name = "lblWSName_02"
        Me.lblWSName_02.Size = New System.Drawing.Size(151, 24)
        Me.lblWSName_02.TabIndex = 52
        Me.lblWSName_02.Text = "lblWSName_02"
        '
        'lblGuide3
        '
        Me.lblGuide3.AutoSize = True
        Me.lblGuide3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblGuide3.Location = New System.Drawing.Point(548, 456)
        Me.lblGuide3.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblGuide3.Name = "lblGuide3"
        Me.lblGuide3.Size = New System.Drawing.Size(110, 24)
        Me.lblGuide3.TabIndex = 75
        Me.lblGuide3.Text = "lblGuide3"
        Me.lblGuide3.Visible = False
        '
        'lblGuide2
        '
        Me.lblGuide2.AutoSize = True
        Me.lblGuide2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblGuide2.Location = New System.Drawing.Point(548, 426)
        Me.lblGuide2.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblGuide2.Name = "lblGuide2"
        Me.lblGuide2.Size = New System.Drawing.Size(110, 24)
        Me.lblGuide2.TabIndex = 74
        Me.lblGuide2.Text = "lblGuide2"
        Me.lblGuide2.Visible = False
        '
        'lblPhName
        '
        Me.lblPhName.AutoSize = True
        Me.lblPhName.Location = New System.Drawing.Point(119, 310)
        Me.lblPhName.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblPhName.Name = "lblPhName"
        Me.lblPhName.Size = New System.Drawing.Size(115, 24)
        Me.lblPhName.TabIndex = 73
        Me.lblPhName.Text = "lblPhName"
        '
        'lblGuide
        '
        Me.lblGuide.AutoSize = True
        Me.lblGuide.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblGuide.Location = New System.Drawing.Point(548, 396)
        Me.lblGuide.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblGuide.Name = "lblGuide"
        Me.lblGuide.Size = New System.Drawing.Size(97, 24)
        Me.lblGuide.TabIndex = 72
        Me.lblGuide.Text = "lblGuide"
        Me.lblGuide.Visible = False
        '
        'lblCaution
        '
        Me.lblCaution.AutoSize = True
        Me.lblCaution.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCaution.ForeColor = System.Drawing.Color.Red
        Me.lblCaution.Location = New System.Drawing.Point(546, 340)
        Me.lblCaution.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblCaution.Name = "lblCaution"
        Me.lblCaution.Size = New System.Drawing.Size(157, 33)
        Me.lblCaution.TabIndex = 77
        Me.lblCaution.Text = "lblCaution"
        Me.lblCaution.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(695, 291)
        Me.Label4.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(724, 24)
        Me.Label4.TabIndex = 76
        Me.Label4.Text = "卸問屋さんからの見積Excelファイルを読込み、落札判定、集計を行います。"
        '
        'lblExist_10
        '
        Me.lblExist_10.AutoSize = True
        Me.lblExist_10.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblExist_10.Location = New System.Drawing.Point(42, 718)
        Me.lblExist_10.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblExist_10.Name = "lblExist_10"
        Me.lblExist_10.Size = New System.Drawing.Size(123, 24)
        Me.lblExist_10.TabIndex = 87
        Me.lblExist_10.Text = "lblExist_10"
        Me.lblExist_10.Visible = False
        '
        'lblExist_01
        '
        Me.lblExist_01.AutoSize = True
        Me.lblExist_01.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblExist_01.Location = New System.Drawing.Point(42, 358)
        Me.lblExist_01.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblExist_01.Name = "lblExist_01"
        Me.lblExist_01.Size = New System.Drawing.Size(123, 24)
        Me.lblExist_01.TabIndex = 86
        Me.lblExist_01.Text = "lblExist_01"
        Me.lblExist_01.Visible = False
        '
        'lblExist_09
        '
        Me.lblExist_09.AutoSize = True
        Me.lblExist_09.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblExist_09.Location = New System.Drawing.Point(42, 678)
        Me.lblExist_09.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblExist_09.Name = "lblExist_09"
        Me.lblExist_09.Size = New System.Drawing.Size(123, 24)
        Me.lblExist_09.TabIndex = 85
        Me.lblExist_09.Text = "lblExist_09"
        Me.lblExist_09.Visible = False
        '
        'lblExist_08
        '
        Me.lblExist_08.AutoSize = True
        Me.lblExist_08.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblExist_08.Location = New System.Drawing.Point(42, 638)
        Me.lblExist_08.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblExist_08.Name = "lblExist_08"
        Me.lblExist_08.Size = New System.Drawing.Size(123, 24)
        Me.lblExist_08.TabIndex = 84
        Me.lblExist_08.Text = "lblExist_08"
        Me.lblExist_08.Visible = False
        '
        'lblExist_07
        '
        Me.lblExist_07.AutoSize = True
        Me.lblExist_07.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblExist_07.Location = New System.Drawing.Point(42, 598)
        Me.lblExist_07.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblExist_07.Name = "lblExist_07"
        Me.lblExist_07.Size = New System.Drawing.Size(123, 24)
        Me.lblExist_07.TabIndex = 83
        Me.lblExist_07.Text = "lblExist_07"
        Me.lblExist_07.Visible = False
        '
        'lblExist_06
        '
        Me.lblExist_06.AutoSize = True
        Me.lblExist_06.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblExist_06.Location = New System.Drawing.Point(42, 558)
        Me.lblExist_06.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblExist_06.Name = "lblExist_06"
        Me.lblExist_06.Size = New System.Drawing.Size(123, 24)
        Me.lblExist_06.TabIndex = 82
        Me.lblExist_06.Text = "lblExist_06"
        Me.lblExist_06.Visible = False
        '
        'lblExist_05
        '
        Me.lblExist_05.AutoSize = True
        Me.lblExist_05.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblExist_05.Location = New System.Drawing.Point(42, 518)
        Me.lblExist_05.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblExist_05.Name = "lblExist_05"
        Me.lblExist_05.Size = New System.Drawing.Size(123, 24)
        Me.lblExist_05.TabIndex = 81
        Me.lblExist_05.Text = "lblExist_05"
        Me.lblExist_05.Visible = False
        '
        'lblExist_04
        '
        Me.lblExist_04.AutoSize = True
        Me.lblExist_04.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblExist_04.Location = New System.Drawing.Point(42, 478)
        Me.lblExist_04.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblExist_04.Name = "lblExist_04"
        Me.lblExist_04.Size = New System.Drawing.Size(123, 24)
        Me.lblExist_04.TabIndex = 80
        Me.lblExist_04.Text = "lblExist_04"
        Me.lblExist_04.Visible = False
        '
        'lblExist_03
        '
        Me.lblExist_03.AutoSize = True
        Me.lblExist_03.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblExist_03.Location = New System.Drawing.Point(42, 438)
        Me.lblExist_03.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblExist_03.Name = "lblExist_03"
        Me.lblExist_03.Size = New System.Drawing.Size(123, 24)
        Me.lblExist_03.TabIndex = 79
        Me.lblExist_03.Text = "lblExist_03"
        Me.lblExist_03.Visible = False
        '
        'lblExist_02
        '
        Me.lblExist_02.AutoSize = True
        Me.lblExist_02.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblExist_02.Location = New System.Drawing.Point(42, 398)
        Me.lblExist_02.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblExist_02.Name = "lblExist_02"
        Me.lblExist_02.Size = New System.Drawing.Size(123, 24)
        Me.lblExist_02.TabIndex = 78
        Me.lblExist_02.Text = "lblExist_02"
        Me.lblExist_02.Visible = False
        '
        'pgbLoad
        '
        Me.pgbLoad.Location = New System.Drawing.Point(881, 665)
        Me.pgbLoad.Name = "pgbLoad"
        Me.pgbLoad.Size = New System.Drawing.Size(551, 58)
        Me.pgbLoad.TabIndex = 88
        '
        'pgbJudge
        '
        Me.pgbJudge.Location = New System.Drawing.Point(881, 745)
        Me.pgbJudge.Name = "pgbJudge"
        Me.pgbJudge.Size = New System.Drawing.Size(551, 58)
        Me.pgbJudge.TabIndex = 89
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(687, 680)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(125, 24)
        Me.Label1.TabIndex = 90
        Me.Label1.Text = "ファイル読込"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(687, 760)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(170, 24)
        Me.Label2.TabIndex = 91
        Me.Label2.Text = "落札判定、集計"
        '
        'lblCalcDate
        '
        Me.lblCalcDate.AutoSize = True
        Me.lblCalcDate.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCalcDate.Location = New System.Drawing.Point(1244, 499)
        Me.lblCalcDate.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblCalcDate.Name = "lblCalcDate"
        Me.lblCalcDate.Size = New System.Drawing.Size(204, 26)
        Me.lblCalcDate.TabIndex = 93
        Me.lblCalcDate.Text = "集計していません。"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(1063, 501)
        Me.Label7.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(171, 26)
        Me.Label7.TabIndex = 92
        Me.Label7.Text = "集計実施日 ： "
        '
        'lblWSCode2_10
        '
        Me.lblWSCode2_10.AutoSize = True
        Me.lblWSCode2_10.Location = New System.Drawing.Point(602, 722)
        Me.lblWSCode2_10.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblWSCode2_10.Name = "lblWSCode2_10"
        Me.lblWSCode2_10.Size = New System.Drawing.Size(159, 24)
        Me.lblWSCode2_10.TabIndex = 103
        Me.lblWSCode2_10.Text = "lblWSCode2_10"
        Me.lblWSCode2_10.Visible = False
        '
        'lblWSCode2_01
        '
        Me.lblWSCode2_01.AutoSize = True
        Me.lblWSCode2_01.Location = New System.Drawing.Point(602, 362)
        Me.lblWSCode2_01.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblWSCode2_01.Name = "lblWSCode2_01"
        Me.lblWSCode2_01.Size = New System.Drawing.Size(159, 24)
        Me.lblWSCode2_01.TabIndex = 102
        Me.lblWSCode2_01.Text = "lblWSCode2_01"
        Me.lblWSCode2_01.Visible = False
        '
        'lblWSCode2_09
        '
        Me.lblWSCode2_09.AutoSize = True
        Me.lblWSCode2_09.Location = New System.Drawing.Point(602, 682)
        Me.lblWSCode2_09.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblWSCode2_09.Name = "lblWSCode2_09"
        Me.lblWSCode2_09.Size = New System.Drawing.Size(159, 24)
        Me.lblWSCode2_09.TabIndex = 101
        Me.lblWSCode2_09.Text = "lblWSCode2_09"
        Me.lblWSCode2_09.Visible = False
        '
        'lblWSCode2_08
        '
        Me.lblWSCode2_08.AutoSize = True
        Me.lblWSCode2_08.Location = New System.Drawing.Point(602, 642)
        Me.lblWSCode2_08.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblWSCode2_08.Name = "lblWSCode2_08"
        Me.lblWSCode2_08.Size = New System.Drawing.Size(159, 24)
        Me.lblWSCode2_08.TabIndex = 100
        Me.lblWSCode2_08.Text = "lblWSCode2_08"
        Me.lblWSCode2_08.Visible = False
        '
        'lblWSCode2_07
        '
        Me.lblWSCode2_07.AutoSize = True
        Me.lblWSCode2_07.Location = New System.Drawing.Point(602, 602)
        Me.lblWSCode2_07.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblWSCode2_07.Name = "lblWSCode2_07"
        Me.lblWSCode2_07.Size = New System.Drawing.Size(159, 24)
        Me.lblWSCode2_07.TabIndex = 99
        Me.lblWSCode2_07.Text = "lblWSCode2_07"
        Me.lblWSCode2_07.Visible = False
        '
        'lblWSCode2_06
        '
        Me.lblWSCode2_06.AutoSize = True
        Me.lblWSCode2_06.Location = New System.Drawing.Point(602, 562)
        Me.lblWSCode2_06.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblWSCode2_06.Name = "lblWSCode2_06"
        Me.lblWSCode2_06.Size = New System.Drawing.Size(159, 24)
        Me.lblWSCode2_06.TabIndex = 98
        Me.lblWSCode2_06.Text = "lblWSCode2_06"
        Me.lblWSCode2_06.Visible = False
        '
        'lblWSCode2_05
        '
        Me.lblWSCode2_05.AutoSize = True
        Me.lblWSCode2_05.Location = New System.Drawing.Point(602, 522)
        Me.lblWSCode2_05.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblWSCode2_05.Name = "lblWSCode2_05"
        Me.lblWSCode2_05.Size = New System.Drawing.Size(159, 24)
        Me.lblWSCode2_05.TabIndex = 97
        Me.lblWSCode2_05.Text = "lblWSCode2_05"
        Me.lblWSCode2_05.Visible = False
        '
        'lblWSCode2_04
        '
        Me.lblWSCode2_04.AutoSize = True
        Me.lblWSCode2_04.Location = New System.Drawing.Point(602, 482)
        Me.lblWSCode2_04.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblWSCode2_04.Name = "lblWSCode2_04"
        Me.lblWSCode2_04.Size = New System.Drawing.Size(159, 24)
        Me.lblWSCode2_04.TabIndex = 96
        Me.lblWSCode2_04.Text = "lblWSCode2_04"
        Me.lblWSCode2_04.Visible = False
        '
        'lblWSCode2_03
        '
        Me.lblWSCode2_03.AutoSize = True
        Me.lblWSCode2_03.Location = New System.Drawing.Point(602, 442)
        Me.lblWSCode2_03.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblWSCode2_03.Name = "lblWSCode2_03"
        Me.lblWSCode2_03.Size = New System.Drawing.Size(159, 24)
        Me.lblWSCode2_03.TabIndex = 95
        Me.lblWSCode2_03.Text = "lblWSCode2_03"
        Me.lblWSCode2_03.Visible = False
        '
        'lblWSCode2_02
        '
        Me.lblWSCode2_02.AutoSize = True
        Me.lblWSCode2_02.Location = New System.Drawing.Point(602, 402)
        Me.lblWSCode2_02.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblWSCode2_02.Name = "lblWSCode2_02"
        Me.lblWSCode2_02.Size = New System.Drawing.Size(159, 24)
        Me.lblWSCode2_02.TabIndex = 94
        Me.lblWSCode2_02.Text = "lblWSCode2_02"
        Me.lblWSCode2_02.Visible = False
        '
        'btnResultSave
        '
        Me.btnResultSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnResultSave.Enabled = False
        Me.btnResultSave.Location = New System.Drawing.Point(1049, 554)
        Me.btnResultSave.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.btnResultSave.Name = "btnResultSave"
        Me.btnResultSave.Size = New System.Drawing.Size(347, 68)
        Me.btnResultSave.TabIndex = 104
        Me.btnResultSave.Text = "集計結果 保管"
        Me.btnResultSave.UseVisualStyleBackColor = False
        '
        'CollectFiles
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(13.0!, 24.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1482, 839)
        Me.Controls.Add(Me.btnResultSave)
        Me.Controls.Add(Me.lblWSCode2_10)
        Me.Controls.Add(Me.lblWSCode2_01)
        Me.Controls.Add(Me.lblWSCode2_09)
        Me.Controls.Add(Me.lblWSCode2_08)
        Me.Controls.Add(Me.lblWSCode2_07)
        Me.Controls.Add(Me.lblWSCode2_06)
        Me.Controls.Add(Me.lblWSCode2_05)
        Me.Controls.Add(Me.lblWSCode2_04)
        Me.Controls.Add(Me.lblWSCode2_03)
        Me.Controls.Add(Me.lblWSCode2_02)
        Me.Controls.Add(Me.lblCalcDate)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.pgbJudge)
        Me.Controls.Add(Me.pgbLoad)
        Me.Controls.Add(Me.lblExist_10)
        Me.Controls.Add(Me.lblExist_01)
        Me.Controls.Add(Me.lblExist_09)
        Me.Controls.Add(Me.lblExist_08)
        Me.Controls.Add(Me.lblExist_07)
        Me.Controls.Add(Me.lblExist_06)
        Me.Controls.Add(Me.lblExist_05)
        Me.Controls.Add(Me.lblExist_04)
        Me.Controls.Add(Me.lblExist_03)
        Me.Controls.Add(Me.lblExist_02)
        Me.Controls.Add(Me.lblCaution)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lblGuide3)
        Me.Controls.Add(Me.lblGuide2)
        Me.Controls.Add(Me.lblPhName)
        Me.Controls.Add(Me.lblGuide)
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
        Me.Controls.Add(Me.btnLoadCalc)
        Me.Controls.Add(Me.btnBack)
        Me.Controls.Add(Me.lblExplanation)
        Me.Controls.Add(Me.btnHelp)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.Name = "CollectFiles"
        Me.Text = "見積依頼ファイル回収集計"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnLoadCalc As System.Windows.Forms.Button
    Friend WithEvents btnBack As System.Windows.Forms.Button
    Friend WithEvents lblExplanation As System.Windows.Forms.Label
    Friend WithEvents btnHelp As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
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
    Friend WithEvents lblGuide3 As System.Windows.Forms.Label
    Friend WithEvents lblGuide2 As System.Windows.Forms.Label
    Friend WithEvents lblPhName As System.Windows.Forms.Label
    Friend WithEvents lblGuide As System.Windows.Forms.Label
    Friend WithEvents lblCaution As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblExist_10 As System.Windows.Forms.Label
    Friend WithEvents lblExist_01 As System.Windows.Forms.Label
    Friend WithEvents lblExist_09 As System.Windows.Forms.Label
    Friend WithEvents lblExist_08 As System.Windows.Forms.Label
    Friend WithEvents lblExist_07 As System.Windows.Forms.Label
    Friend WithEvents lblExist_06 As System.Windows.Forms.Label
    Friend WithEvents lblExist_05 As System.Windows.Forms.Label
    Friend WithEvents lblExist_04 As System.Windows.Forms.Label
    Friend WithEvents lblExist_03 As System.Windows.Forms.Label
    Friend WithEvents lblExist_02 As System.Windows.Forms.Label
    Friend WithEvents pgbLoad As System.Windows.Forms.ProgressBar
    Friend WithEvents pgbJudge As System.Windows.Forms.ProgressBar
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblCalcDate As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblWSCode2_10 As System.Windows.Forms.Label
    Friend WithEvents lblWSCode2_01 As System.Windows.Forms.Label
    Friend WithEvents lblWSCode2_09 As System.Windows.Forms.Label
    Friend WithEvents lblWSCode2_08 As System.Windows.Forms.Label
    Friend WithEvents lblWSCode2_07 As System.Windows.Forms.Label
    Friend WithEvents lblWSCode2_06 As System.Windows.Forms.Label
    Friend WithEvents lblWSCode2_05 As System.Windows.Forms.Label
    Friend WithEvents lblWSCode2_04 As System.Windows.Forms.Label
    Friend WithEvents lblWSCode2_03 As System.Windows.Forms.Label
    Friend WithEvents lblWSCode2_02 As System.Windows.Forms.Label
    Friend WithEvents btnResultSave As System.Windows.Forms.Button
End Class
