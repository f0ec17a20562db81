<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ChangePrdEst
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ChangePrdEst))
        Me.btnBack = New System.Windows.Forms.Button()
        Me.lblExplanation = New System.Windows.Forms.Label()
        Me.btnHelp = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.lblCalcCode_5 = New System.Windows.Forms.Label()
        Me.lblCalcCode_4 = New System.Windows.Forms.Label()
        Me.lblCalcCode_3 = New System.Windows.Forms.Label()
        Me.lblCalcCode_2 = New System.Windows.Forms.Label()
        Me.lblCalcCode_1 = New System.Windows.Forms.Label()
        Me.lblCalcDate_5 = New System.Windows.Forms.Label()
        Me.lblCalcDate_4 = New System.Windows.Forms.Label()
        Me.lblCalcDate_3 = New System.Windows.Forms.Label()
        Me.lblCalcDate_2 = New System.Windows.Forms.Label()
        Me.lblCalcDate_1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblCalcComment_5 = New System.Windows.Forms.Label()
        Me.lblCalcComment_4 = New System.Windows.Forms.Label()
        Me.lblCalcComment_3 = New System.Windows.Forms.Label()
        Me.lblCalcComment_2 = New System.Windows.Forms.Label()
        Me.lblCalcComment_1 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.chbData_01 = New System.Windows.Forms.CheckBox()
        Me.chbData_05 = New System.Windows.Forms.CheckBox()
        Me.chbData_04 = New System.Windows.Forms.CheckBox()
        Me.chbData_03 = New System.Windows.Forms.CheckBox()
        Me.chbData_02 = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnCreateData = New System.Windows.Forms.Button()
        Me.rbnWsMove = New System.Windows.Forms.RadioButton()
        Me.rbnRankMove = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cmbWsSelect = New System.Windows.Forms.ComboBox()
        Me.prgProgress = New System.Windows.Forms.ProgressBar()
        Me.Label5 = New System.Windows.Forms.Label()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnBack
        '
        Me.btnBack.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnBack.Location = New System.Drawing.Point(1164, 129)
        Me.btnBack.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(243, 70)
        Me.btnBack.TabIndex = 27
        Me.btnBack.Text = "戻る"
        Me.btnBack.UseVisualStyleBackColor = False
        '
        'lblExplanation
        '
        Me.lblExplanation.AutoSize = True
        Me.lblExplanation.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblExplanation.ForeColor = System.Drawing.Color.Blue
        Me.lblExplanation.Location = New System.Drawing.Point(548, 222)
        Me.lblExplanation.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblExplanation.Name = "lblExplanation"
        Me.lblExplanation.Size = New System.Drawing.Size(247, 38)
        Me.lblExplanation.TabIndex = 26
        Me.lblExplanation.Text = "lblExplanation"
        '
        'btnHelp
        '
        Me.btnHelp.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnHelp.Location = New System.Drawing.Point(920, 23)
        Me.btnHelp.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(325, 68)
        Me.btnHelp.TabIndex = 25
        Me.btnHelp.Text = "ヘルプ"
        Me.btnHelp.UseVisualStyleBackColor = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(1, 1)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(331, 69)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 24
        Me.PictureBox1.TabStop = False
        '
        'lblCalcCode_5
        '
        Me.lblCalcCode_5.AutoSize = True
        Me.lblCalcCode_5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCalcCode_5.Location = New System.Drawing.Point(1061, 686)
        Me.lblCalcCode_5.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblCalcCode_5.Name = "lblCalcCode_5"
        Me.lblCalcCode_5.Size = New System.Drawing.Size(147, 24)
        Me.lblCalcCode_5.TabIndex = 105
        Me.lblCalcCode_5.Text = "lblCalcCode_5"
        Me.lblCalcCode_5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblCalcCode_5.Visible = False
        '
        'lblCalcCode_4
        '
        Me.lblCalcCode_4.AutoSize = True
        Me.lblCalcCode_4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCalcCode_4.Location = New System.Drawing.Point(1061, 636)
        Me.lblCalcCode_4.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblCalcCode_4.Name = "lblCalcCode_4"
        Me.lblCalcCode_4.Size = New System.Drawing.Size(147, 24)
        Me.lblCalcCode_4.TabIndex = 106
        Me.lblCalcCode_4.Text = "lblCalcCode_4"
        Me.lblCalcCode_4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblCalcCode_4.Visible = False
        '
        'lblCalcCode_3
        '
        Me.lblCalcCode_3.AutoSize = True
        Me.lblCalcCode_3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCalcCode_3.Location = New System.Drawing.Point(1061, 586)
        Me.lblCalcCode_3.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblCalcCode_3.Name = "lblCalcCode_3"
        Me.lblCalcCode_3.Size = New System.Drawing.Size(147, 24)
        Me.lblCalcCode_3.TabIndex = 107
        Me.lblCalcCode_3.Text = "lblCalcCode_3"
        Me.lblCalcCode_3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblCalcCode_3.Visible = False
        '
        'lblCalcCode_2
        '
        Me.lblCalcCode_2.AutoSize = True
        Me.lblCalcCode_2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCalcCode_2.Location = New System.Drawing.Point(1061, 536)
        Me.lblCalcCode_2.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblCalcCode_2.Name = "lblCalcCode_2"
        Me.lblCalcCode_2.Size = New System.Drawing.Size(147, 24)
        Me.lblCalcCode_2.TabIndex = 108
        Me.lblCalcCode_2.Text = "lblCalcCode_2"
        Me.lblCalcCode_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblCalcCode_2.Visible = False
        '
        'lblCalcCode_1
        '
        Me.lblCalcCode_1.AutoSize = True
        Me.lblCalcCode_1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCalcCode_1.Location = New System.Drawing.Point(1061, 486)
        Me.lblCalcCode_1.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblCalcCode_1.Name = "lblCalcCode_1"
        Me.lblCalcCode_1.Size = New System.Drawing.Size(147, 24)
        Me.lblCalcCode_1.TabIndex = 109
        Me.lblCalcCode_1.Text = "lblCalcCode_1"
        Me.lblCalcCode_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblCalcCode_1.Visible = False
        '
        'lblCalcDate_5
        '
        Me.lblCalcDate_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCalcDate_5.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCalcDate_5.Location = New System.Drawing.Point(192, 679)
        Me.lblCalcDate_5.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblCalcDate_5.Name = "lblCalcDate_5"
        Me.lblCalcDate_5.Size = New System.Drawing.Size(192, 40)
        Me.lblCalcDate_5.TabIndex = 94
        Me.lblCalcDate_5.Text = "lblCalcDate_5"
        Me.lblCalcDate_5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCalcDate_4
        '
        Me.lblCalcDate_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCalcDate_4.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCalcDate_4.Location = New System.Drawing.Point(192, 629)
        Me.lblCalcDate_4.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblCalcDate_4.Name = "lblCalcDate_4"
        Me.lblCalcDate_4.Size = New System.Drawing.Size(192, 40)
        Me.lblCalcDate_4.TabIndex = 95
        Me.lblCalcDate_4.Text = "lblCalcDate_4"
        Me.lblCalcDate_4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCalcDate_3
        '
        Me.lblCalcDate_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCalcDate_3.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCalcDate_3.Location = New System.Drawing.Point(192, 579)
        Me.lblCalcDate_3.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblCalcDate_3.Name = "lblCalcDate_3"
        Me.lblCalcDate_3.Size = New System.Drawing.Size(192, 40)
        Me.lblCalcDate_3.TabIndex = 96
        Me.lblCalcDate_3.Text = "lblCalcDate_3"
        Me.lblCalcDate_3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCalcDate_2
        '
        Me.lblCalcDate_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCalcDate_2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCalcDate_2.Location = New System.Drawing.Point(192, 529)
        Me.lblCalcDate_2.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblCalcDate_2.Name = "lblCalcDate_2"
        Me.lblCalcDate_2.Size = New System.Drawing.Size(192, 40)
        Me.lblCalcDate_2.TabIndex = 97
        Me.lblCalcDate_2.Text = "lblCalcDate_2"
        Me.lblCalcDate_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCalcDate_1
        '
        Me.lblCalcDate_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCalcDate_1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCalcDate_1.Location = New System.Drawing.Point(192, 479)
        Me.lblCalcDate_1.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblCalcDate_1.Name = "lblCalcDate_1"
        Me.lblCalcDate_1.Size = New System.Drawing.Size(192, 40)
        Me.lblCalcDate_1.TabIndex = 98
        Me.lblCalcDate_1.Text = "lblCalcDate_1"
        Me.lblCalcDate_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(47, 396)
        Me.Label4.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(185, 33)
        Me.Label4.TabIndex = 99
        Me.Label4.Text = "保管済データ"
        '
        'lblCalcComment_5
        '
        Me.lblCalcComment_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCalcComment_5.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCalcComment_5.Location = New System.Drawing.Point(415, 679)
        Me.lblCalcComment_5.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblCalcComment_5.Name = "lblCalcComment_5"
        Me.lblCalcComment_5.Size = New System.Drawing.Size(615, 40)
        Me.lblCalcComment_5.TabIndex = 100
        Me.lblCalcComment_5.Text = "lblCalcComment_5"
        Me.lblCalcComment_5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCalcComment_4
        '
        Me.lblCalcComment_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCalcComment_4.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCalcComment_4.Location = New System.Drawing.Point(415, 629)
        Me.lblCalcComment_4.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblCalcComment_4.Name = "lblCalcComment_4"
        Me.lblCalcComment_4.Size = New System.Drawing.Size(615, 40)
        Me.lblCalcComment_4.TabIndex = 101
        Me.lblCalcComment_4.Text = "lblCalcComment_4"
        Me.lblCalcComment_4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCalcComment_3
        '
        Me.lblCalcComment_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCalcComment_3.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCalcComment_3.Location = New System.Drawing.Point(415, 579)
        Me.lblCalcComment_3.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblCalcComment_3.Name = "lblCalcComment_3"
        Me.lblCalcComment_3.Size = New System.Drawing.Size(615, 40)
        Me.lblCalcComment_3.TabIndex = 102
        Me.lblCalcComment_3.Text = "lblCalcComment_3"
        Me.lblCalcComment_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCalcComment_2
        '
        Me.lblCalcComment_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCalcComment_2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCalcComment_2.Location = New System.Drawing.Point(415, 529)
        Me.lblCalcComment_2.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblCalcComment_2.Name = "lblCalcComment_2"
        Me.lblCalcComment_2.Size = New System.Drawing.Size(615, 40)
        Me.lblCalcComment_2.TabIndex = 103
        Me.lblCalcComment_2.Text = "lblCalcComment_2"
        Me.lblCalcComment_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCalcComment_1
        '
        Me.lblCalcComment_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCalcComment_1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCalcComment_1.Location = New System.Drawing.Point(415, 479)
        Me.lblCalcComment_1.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblCalcComment_1.Name = "lblCalcComment_1"
        Me.lblCalcComment_1.Size = New System.Drawing.Size(615, 40)
        Me.lblCalcComment_1.TabIndex = 104
        Me.lblCalcComment_1.Text = "lblCalcComment_1"
        Me.lblCalcComment_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(198, 448)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(82, 24)
        Me.Label1.TabIndex = 110
        Me.Label1.Text = "集計日"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(422, 448)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(58, 24)
        Me.Label2.TabIndex = 111
        Me.Label2.Text = "説明"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(86, 479)
        Me.Label6.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(53, 33)
        Me.Label6.TabIndex = 116
        Me.Label6.Text = "１："
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.Location = New System.Drawing.Point(86, 528)
        Me.Label8.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(53, 33)
        Me.Label8.TabIndex = 117
        Me.Label8.Text = "２："
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.Location = New System.Drawing.Point(86, 578)
        Me.Label9.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(53, 33)
        Me.Label9.TabIndex = 118
        Me.Label9.Text = "３："
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.Location = New System.Drawing.Point(86, 628)
        Me.Label10.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(53, 33)
        Me.Label10.TabIndex = 119
        Me.Label10.Text = "４："
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.Location = New System.Drawing.Point(86, 678)
        Me.Label11.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(53, 33)
        Me.Label11.TabIndex = 120
        Me.Label11.Text = "５："
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chbData_01
        '
        Me.chbData_01.AutoSize = True
        Me.chbData_01.Location = New System.Drawing.Point(149, 486)
        Me.chbData_01.Name = "chbData_01"
        Me.chbData_01.Size = New System.Drawing.Size(28, 27)
        Me.chbData_01.TabIndex = 121
        Me.chbData_01.UseVisualStyleBackColor = True
        '
        'chbData_05
        '
        Me.chbData_05.AutoSize = True
        Me.chbData_05.Location = New System.Drawing.Point(149, 683)
        Me.chbData_05.Name = "chbData_05"
        Me.chbData_05.Size = New System.Drawing.Size(28, 27)
        Me.chbData_05.TabIndex = 122
        Me.chbData_05.UseVisualStyleBackColor = True
        '
        'chbData_04
        '
        Me.chbData_04.AutoSize = True
        Me.chbData_04.Location = New System.Drawing.Point(149, 636)
        Me.chbData_04.Name = "chbData_04"
        Me.chbData_04.Size = New System.Drawing.Size(28, 27)
        Me.chbData_04.TabIndex = 123
        Me.chbData_04.UseVisualStyleBackColor = True
        '
        'chbData_03
        '
        Me.chbData_03.AutoSize = True
        Me.chbData_03.Location = New System.Drawing.Point(149, 586)
        Me.chbData_03.Name = "chbData_03"
        Me.chbData_03.Size = New System.Drawing.Size(28, 27)
        Me.chbData_03.TabIndex = 124
        Me.chbData_03.UseVisualStyleBackColor = True
        '
        'chbData_02
        '
        Me.chbData_02.AutoSize = True
        Me.chbData_02.Location = New System.Drawing.Point(149, 535)
        Me.chbData_02.Name = "chbData_02"
        Me.chbData_02.Size = New System.Drawing.Size(28, 27)
        Me.chbData_02.TabIndex = 125
        Me.chbData_02.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(145, 280)
        Me.Label3.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(387, 24)
        Me.Label3.TabIndex = 126
        Me.Label3.Text = "表示する保管データを選択してください。"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnCreateData
        '
        Me.btnCreateData.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnCreateData.Enabled = False
        Me.btnCreateData.Location = New System.Drawing.Point(1104, 628)
        Me.btnCreateData.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.btnCreateData.Name = "btnCreateData"
        Me.btnCreateData.Size = New System.Drawing.Size(369, 68)
        Me.btnCreateData.TabIndex = 128
        Me.btnCreateData.Text = "表示データ 作成、表示"
        Me.btnCreateData.UseVisualStyleBackColor = False
        '
        'rbnWsMove
        '
        Me.rbnWsMove.AutoSize = True
        Me.rbnWsMove.Checked = True
        Me.rbnWsMove.Location = New System.Drawing.Point(50, 40)
        Me.rbnWsMove.Name = "rbnWsMove"
        Me.rbnWsMove.Size = New System.Drawing.Size(168, 28)
        Me.rbnWsMove.TabIndex = 129
        Me.rbnWsMove.TabStop = True
        Me.rbnWsMove.Text = "落札卸 状況"
        Me.rbnWsMove.UseVisualStyleBackColor = True
        '
        'rbnRankMove
        '
        Me.rbnRankMove.AutoSize = True
        Me.rbnRankMove.Location = New System.Drawing.Point(50, 79)
        Me.rbnRankMove.Name = "rbnRankMove"
        Me.rbnRankMove.Size = New System.Drawing.Size(192, 28)
        Me.rbnRankMove.TabIndex = 130
        Me.rbnRankMove.Text = "落札順位 状況"
        Me.rbnRankMove.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cmbWsSelect)
        Me.GroupBox1.Controls.Add(Me.rbnRankMove)
        Me.GroupBox1.Controls.Add(Me.rbnWsMove)
        Me.GroupBox1.Location = New System.Drawing.Point(619, 301)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(671, 128)
        Me.GroupBox1.TabIndex = 131
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "集計方法"
        '
        'cmbWsSelect
        '
        Me.cmbWsSelect.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbWsSelect.Enabled = False
        Me.cmbWsSelect.FormattingEnabled = True
        Me.cmbWsSelect.Location = New System.Drawing.Point(257, 78)
        Me.cmbWsSelect.Name = "cmbWsSelect"
        Me.cmbWsSelect.Size = New System.Drawing.Size(397, 32)
        Me.cmbWsSelect.TabIndex = 132
        '
        'prgProgress
        '
        Me.prgProgress.Location = New System.Drawing.Point(1028, 757)
        Me.prgProgress.Name = "prgProgress"
        Me.prgProgress.Size = New System.Drawing.Size(464, 45)
        Me.prgProgress.TabIndex = 132
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(903, 769)
        Me.Label5.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(115, 24)
        Me.Label5.TabIndex = 133
        Me.Label5.Text = "データ作成"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ChangePrdEst
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(13.0!, 24.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1862, 852)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.prgProgress)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnCreateData)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.chbData_02)
        Me.Controls.Add(Me.chbData_03)
        Me.Controls.Add(Me.chbData_04)
        Me.Controls.Add(Me.chbData_05)
        Me.Controls.Add(Me.chbData_01)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblCalcComment_1)
        Me.Controls.Add(Me.lblCalcComment_2)
        Me.Controls.Add(Me.lblCalcComment_3)
        Me.Controls.Add(Me.lblCalcComment_4)
        Me.Controls.Add(Me.lblCalcComment_5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lblCalcDate_1)
        Me.Controls.Add(Me.lblCalcDate_2)
        Me.Controls.Add(Me.lblCalcDate_3)
        Me.Controls.Add(Me.lblCalcDate_4)
        Me.Controls.Add(Me.lblCalcDate_5)
        Me.Controls.Add(Me.lblCalcCode_1)
        Me.Controls.Add(Me.lblCalcCode_2)
        Me.Controls.Add(Me.lblCalcCode_3)
        Me.Controls.Add(Me.lblCalcCode_4)
        Me.Controls.Add(Me.lblCalcCode_5)
        Me.Controls.Add(Me.btnBack)
        Me.Controls.Add(Me.lblExplanation)
        Me.Controls.Add(Me.btnHelp)
        Me.Controls.Add(Me.PictureBox1)
        Me.Name = "ChangePrdEst"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "保管落札状況 データ選択"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnBack As System.Windows.Forms.Button
    Friend WithEvents lblExplanation As System.Windows.Forms.Label
    Friend WithEvents btnHelp As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblCalcCode_5 As System.Windows.Forms.Label
    Friend WithEvents lblCalcCode_4 As System.Windows.Forms.Label
    Friend WithEvents lblCalcCode_3 As System.Windows.Forms.Label
    Friend WithEvents lblCalcCode_2 As System.Windows.Forms.Label
    Friend WithEvents lblCalcCode_1 As System.Windows.Forms.Label
    Friend WithEvents lblCalcDate_5 As System.Windows.Forms.Label
    Friend WithEvents lblCalcDate_4 As System.Windows.Forms.Label
    Friend WithEvents lblCalcDate_3 As System.Windows.Forms.Label
    Friend WithEvents lblCalcDate_2 As System.Windows.Forms.Label
    Friend WithEvents lblCalcDate_1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblCalcComment_5 As System.Windows.Forms.Label
    Friend WithEvents lblCalcComment_4 As System.Windows.Forms.Label
    Friend WithEvents lblCalcComment_3 As System.Windows.Forms.Label
    Friend WithEvents lblCalcComment_2 As System.Windows.Forms.Label
    Friend WithEvents lblCalcComment_1 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents chbData_01 As System.Windows.Forms.CheckBox
    Friend WithEvents chbData_05 As System.Windows.Forms.CheckBox
    Friend WithEvents chbData_04 As System.Windows.Forms.CheckBox
    Friend WithEvents chbData_03 As System.Windows.Forms.CheckBox
    Friend WithEvents chbData_02 As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnCreateData As System.Windows.Forms.Button
    Friend WithEvents rbnWsMove As System.Windows.Forms.RadioButton
    Friend WithEvents rbnRankMove As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbWsSelect As System.Windows.Forms.ComboBox
    Friend WithEvents prgProgress As System.Windows.Forms.ProgressBar
    Friend WithEvents Label5 As System.Windows.Forms.Label
End Class
