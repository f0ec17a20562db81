<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PastEst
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PastEst))
        Me.btnBack = New System.Windows.Forms.Button()
        Me.lblExplanation = New System.Windows.Forms.Label()
        Me.btnHelp = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.btnCreateData = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblCalcComment_1 = New System.Windows.Forms.Label()
        Me.lblCalcComment_2 = New System.Windows.Forms.Label()
        Me.lblCalcComment_3 = New System.Windows.Forms.Label()
        Me.lblCalcComment_4 = New System.Windows.Forms.Label()
        Me.lblCalcComment_5 = New System.Windows.Forms.Label()
        Me.lblCalcDate_1 = New System.Windows.Forms.Label()
        Me.lblCalcDate_2 = New System.Windows.Forms.Label()
        Me.lblCalcDate_3 = New System.Windows.Forms.Label()
        Me.lblCalcDate_4 = New System.Windows.Forms.Label()
        Me.lblCalcDate_5 = New System.Windows.Forms.Label()
        Me.lblCalcCode_1 = New System.Windows.Forms.Label()
        Me.lblCalcCode_2 = New System.Windows.Forms.Label()
        Me.lblCalcCode_3 = New System.Windows.Forms.Label()
        Me.lblCalcCode_4 = New System.Windows.Forms.Label()
        Me.lblCalcCode_5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rbnCalcDate_05 = New System.Windows.Forms.RadioButton()
        Me.rbnCalcDate_04 = New System.Windows.Forms.RadioButton()
        Me.rbnCalcDate_03 = New System.Windows.Forms.RadioButton()
        Me.rbnCalcDate_02 = New System.Windows.Forms.RadioButton()
        Me.rbnCalcDate_01 = New System.Windows.Forms.RadioButton()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnBack
        '
        Me.btnBack.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnBack.Location = New System.Drawing.Point(1130, 103)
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
        Me.lblExplanation.Location = New System.Drawing.Point(760, 207)
        Me.lblExplanation.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblExplanation.Name = "lblExplanation"
        Me.lblExplanation.Size = New System.Drawing.Size(247, 38)
        Me.lblExplanation.TabIndex = 26
        Me.lblExplanation.Text = "lblExplanation"
        '
        'btnHelp
        '
        Me.btnHelp.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnHelp.Location = New System.Drawing.Point(733, 17)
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
        Me.PictureBox1.Location = New System.Drawing.Point(0, 2)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(331, 69)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 24
        Me.PictureBox1.TabStop = False
        '
        'btnCreateData
        '
        Me.btnCreateData.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnCreateData.Enabled = False
        Me.btnCreateData.Location = New System.Drawing.Point(1120, 505)
        Me.btnCreateData.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.btnCreateData.Name = "btnCreateData"
        Me.btnCreateData.Size = New System.Drawing.Size(369, 68)
        Me.btnCreateData.TabIndex = 156
        Me.btnCreateData.Text = "データ 表示"
        Me.btnCreateData.UseVisualStyleBackColor = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.Location = New System.Drawing.Point(34, 268)
        Me.Label11.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(53, 33)
        Me.Label11.TabIndex = 150
        Me.Label11.Text = "５："
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.Location = New System.Drawing.Point(34, 218)
        Me.Label10.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(53, 33)
        Me.Label10.TabIndex = 149
        Me.Label10.Text = "４："
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.Location = New System.Drawing.Point(34, 168)
        Me.Label9.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(53, 33)
        Me.Label9.TabIndex = 148
        Me.Label9.Text = "３："
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.Location = New System.Drawing.Point(34, 118)
        Me.Label8.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(53, 33)
        Me.Label8.TabIndex = 147
        Me.Label8.Text = "２："
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(34, 69)
        Me.Label6.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(53, 33)
        Me.Label6.TabIndex = 146
        Me.Label6.Text = "１："
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(361, 38)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(79, 33)
        Me.Label2.TabIndex = 145
        Me.Label2.Text = "説明"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(146, 38)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(111, 33)
        Me.Label1.TabIndex = 144
        Me.Label1.Text = "集計日"
        '
        'lblCalcComment_1
        '
        Me.lblCalcComment_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCalcComment_1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCalcComment_1.Location = New System.Drawing.Point(354, 69)
        Me.lblCalcComment_1.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblCalcComment_1.Name = "lblCalcComment_1"
        Me.lblCalcComment_1.Size = New System.Drawing.Size(615, 40)
        Me.lblCalcComment_1.TabIndex = 138
        Me.lblCalcComment_1.Text = "lblCalcComment_1"
        Me.lblCalcComment_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCalcComment_2
        '
        Me.lblCalcComment_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCalcComment_2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCalcComment_2.Location = New System.Drawing.Point(354, 119)
        Me.lblCalcComment_2.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblCalcComment_2.Name = "lblCalcComment_2"
        Me.lblCalcComment_2.Size = New System.Drawing.Size(615, 40)
        Me.lblCalcComment_2.TabIndex = 137
        Me.lblCalcComment_2.Text = "lblCalcComment_2"
        Me.lblCalcComment_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCalcComment_3
        '
        Me.lblCalcComment_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCalcComment_3.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCalcComment_3.Location = New System.Drawing.Point(354, 169)
        Me.lblCalcComment_3.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblCalcComment_3.Name = "lblCalcComment_3"
        Me.lblCalcComment_3.Size = New System.Drawing.Size(615, 40)
        Me.lblCalcComment_3.TabIndex = 136
        Me.lblCalcComment_3.Text = "lblCalcComment_3"
        Me.lblCalcComment_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCalcComment_4
        '
        Me.lblCalcComment_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCalcComment_4.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCalcComment_4.Location = New System.Drawing.Point(354, 219)
        Me.lblCalcComment_4.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblCalcComment_4.Name = "lblCalcComment_4"
        Me.lblCalcComment_4.Size = New System.Drawing.Size(615, 40)
        Me.lblCalcComment_4.TabIndex = 135
        Me.lblCalcComment_4.Text = "lblCalcComment_4"
        Me.lblCalcComment_4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCalcComment_5
        '
        Me.lblCalcComment_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCalcComment_5.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCalcComment_5.Location = New System.Drawing.Point(354, 269)
        Me.lblCalcComment_5.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblCalcComment_5.Name = "lblCalcComment_5"
        Me.lblCalcComment_5.Size = New System.Drawing.Size(615, 40)
        Me.lblCalcComment_5.TabIndex = 134
        Me.lblCalcComment_5.Text = "lblCalcComment_5"
        Me.lblCalcComment_5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCalcDate_1
        '
        Me.lblCalcDate_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCalcDate_1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCalcDate_1.Location = New System.Drawing.Point(140, 69)
        Me.lblCalcDate_1.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblCalcDate_1.Name = "lblCalcDate_1"
        Me.lblCalcDate_1.Size = New System.Drawing.Size(192, 40)
        Me.lblCalcDate_1.TabIndex = 133
        Me.lblCalcDate_1.Text = "lblCalcDate_1"
        Me.lblCalcDate_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCalcDate_2
        '
        Me.lblCalcDate_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCalcDate_2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCalcDate_2.Location = New System.Drawing.Point(140, 119)
        Me.lblCalcDate_2.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblCalcDate_2.Name = "lblCalcDate_2"
        Me.lblCalcDate_2.Size = New System.Drawing.Size(192, 40)
        Me.lblCalcDate_2.TabIndex = 132
        Me.lblCalcDate_2.Text = "lblCalcDate_2"
        Me.lblCalcDate_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCalcDate_3
        '
        Me.lblCalcDate_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCalcDate_3.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCalcDate_3.Location = New System.Drawing.Point(140, 169)
        Me.lblCalcDate_3.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblCalcDate_3.Name = "lblCalcDate_3"
        Me.lblCalcDate_3.Size = New System.Drawing.Size(192, 40)
        Me.lblCalcDate_3.TabIndex = 131
        Me.lblCalcDate_3.Text = "lblCalcDate_3"
        Me.lblCalcDate_3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCalcDate_4
        '
        Me.lblCalcDate_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCalcDate_4.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCalcDate_4.Location = New System.Drawing.Point(140, 219)
        Me.lblCalcDate_4.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblCalcDate_4.Name = "lblCalcDate_4"
        Me.lblCalcDate_4.Size = New System.Drawing.Size(192, 40)
        Me.lblCalcDate_4.TabIndex = 130
        Me.lblCalcDate_4.Text = "lblCalcDate_4"
        Me.lblCalcDate_4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCalcDate_5
        '
        Me.lblCalcDate_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCalcDate_5.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCalcDate_5.Location = New System.Drawing.Point(140, 269)
        Me.lblCalcDate_5.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblCalcDate_5.Name = "lblCalcDate_5"
        Me.lblCalcDate_5.Size = New System.Drawing.Size(192, 40)
        Me.lblCalcDate_5.TabIndex = 129
        Me.lblCalcDate_5.Text = "lblCalcDate_5"
        Me.lblCalcDate_5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCalcCode_1
        '
        Me.lblCalcCode_1.AutoSize = True
        Me.lblCalcCode_1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCalcCode_1.Location = New System.Drawing.Point(1074, 393)
        Me.lblCalcCode_1.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblCalcCode_1.Name = "lblCalcCode_1"
        Me.lblCalcCode_1.Size = New System.Drawing.Size(147, 24)
        Me.lblCalcCode_1.TabIndex = 143
        Me.lblCalcCode_1.Text = "lblCalcCode_1"
        Me.lblCalcCode_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblCalcCode_1.Visible = False
        '
        'lblCalcCode_2
        '
        Me.lblCalcCode_2.AutoSize = True
        Me.lblCalcCode_2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCalcCode_2.Location = New System.Drawing.Point(1074, 443)
        Me.lblCalcCode_2.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblCalcCode_2.Name = "lblCalcCode_2"
        Me.lblCalcCode_2.Size = New System.Drawing.Size(147, 24)
        Me.lblCalcCode_2.TabIndex = 142
        Me.lblCalcCode_2.Text = "lblCalcCode_2"
        Me.lblCalcCode_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblCalcCode_2.Visible = False
        '
        'lblCalcCode_3
        '
        Me.lblCalcCode_3.AutoSize = True
        Me.lblCalcCode_3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCalcCode_3.Location = New System.Drawing.Point(1074, 493)
        Me.lblCalcCode_3.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblCalcCode_3.Name = "lblCalcCode_3"
        Me.lblCalcCode_3.Size = New System.Drawing.Size(147, 24)
        Me.lblCalcCode_3.TabIndex = 141
        Me.lblCalcCode_3.Text = "lblCalcCode_3"
        Me.lblCalcCode_3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblCalcCode_3.Visible = False
        '
        'lblCalcCode_4
        '
        Me.lblCalcCode_4.AutoSize = True
        Me.lblCalcCode_4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCalcCode_4.Location = New System.Drawing.Point(1074, 543)
        Me.lblCalcCode_4.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblCalcCode_4.Name = "lblCalcCode_4"
        Me.lblCalcCode_4.Size = New System.Drawing.Size(147, 24)
        Me.lblCalcCode_4.TabIndex = 140
        Me.lblCalcCode_4.Text = "lblCalcCode_4"
        Me.lblCalcCode_4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblCalcCode_4.Visible = False
        '
        'lblCalcCode_5
        '
        Me.lblCalcCode_5.AutoSize = True
        Me.lblCalcCode_5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCalcCode_5.Location = New System.Drawing.Point(1074, 593)
        Me.lblCalcCode_5.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblCalcCode_5.Name = "lblCalcCode_5"
        Me.lblCalcCode_5.Size = New System.Drawing.Size(147, 24)
        Me.lblCalcCode_5.TabIndex = 139
        Me.lblCalcCode_5.Text = "lblCalcCode_5"
        Me.lblCalcCode_5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblCalcCode_5.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(194, 245)
        Me.Label3.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(387, 24)
        Me.Label3.TabIndex = 158
        Me.Label3.Text = "表示する保管データを選択してください。"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbnCalcDate_05)
        Me.GroupBox1.Controls.Add(Me.rbnCalcDate_04)
        Me.GroupBox1.Controls.Add(Me.lblCalcComment_5)
        Me.GroupBox1.Controls.Add(Me.rbnCalcDate_03)
        Me.GroupBox1.Controls.Add(Me.lblCalcDate_5)
        Me.GroupBox1.Controls.Add(Me.rbnCalcDate_02)
        Me.GroupBox1.Controls.Add(Me.lblCalcDate_4)
        Me.GroupBox1.Controls.Add(Me.rbnCalcDate_01)
        Me.GroupBox1.Controls.Add(Me.lblCalcDate_3)
        Me.GroupBox1.Controls.Add(Me.lblCalcDate_2)
        Me.GroupBox1.Controls.Add(Me.lblCalcDate_1)
        Me.GroupBox1.Controls.Add(Me.lblCalcComment_4)
        Me.GroupBox1.Controls.Add(Me.lblCalcComment_3)
        Me.GroupBox1.Controls.Add(Me.lblCalcComment_2)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.lblCalcComment_1)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(58, 313)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1006, 353)
        Me.GroupBox1.TabIndex = 159
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "保管済データ"
        '
        'rbnCalcDate_05
        '
        Me.rbnCalcDate_05.AutoSize = True
        Me.rbnCalcDate_05.Location = New System.Drawing.Point(92, 276)
        Me.rbnCalcDate_05.Name = "rbnCalcDate_05"
        Me.rbnCalcDate_05.Size = New System.Drawing.Size(27, 26)
        Me.rbnCalcDate_05.TabIndex = 164
        Me.rbnCalcDate_05.TabStop = True
        Me.rbnCalcDate_05.UseVisualStyleBackColor = True
        '
        'rbnCalcDate_04
        '
        Me.rbnCalcDate_04.AutoSize = True
        Me.rbnCalcDate_04.Location = New System.Drawing.Point(92, 226)
        Me.rbnCalcDate_04.Name = "rbnCalcDate_04"
        Me.rbnCalcDate_04.Size = New System.Drawing.Size(27, 26)
        Me.rbnCalcDate_04.TabIndex = 163
        Me.rbnCalcDate_04.TabStop = True
        Me.rbnCalcDate_04.UseVisualStyleBackColor = True
        '
        'rbnCalcDate_03
        '
        Me.rbnCalcDate_03.AutoSize = True
        Me.rbnCalcDate_03.Location = New System.Drawing.Point(92, 176)
        Me.rbnCalcDate_03.Name = "rbnCalcDate_03"
        Me.rbnCalcDate_03.Size = New System.Drawing.Size(27, 26)
        Me.rbnCalcDate_03.TabIndex = 162
        Me.rbnCalcDate_03.TabStop = True
        Me.rbnCalcDate_03.UseVisualStyleBackColor = True
        '
        'rbnCalcDate_02
        '
        Me.rbnCalcDate_02.AutoSize = True
        Me.rbnCalcDate_02.Location = New System.Drawing.Point(92, 126)
        Me.rbnCalcDate_02.Name = "rbnCalcDate_02"
        Me.rbnCalcDate_02.Size = New System.Drawing.Size(27, 26)
        Me.rbnCalcDate_02.TabIndex = 161
        Me.rbnCalcDate_02.TabStop = True
        Me.rbnCalcDate_02.UseVisualStyleBackColor = True
        '
        'rbnCalcDate_01
        '
        Me.rbnCalcDate_01.AutoSize = True
        Me.rbnCalcDate_01.Location = New System.Drawing.Point(92, 76)
        Me.rbnCalcDate_01.Name = "rbnCalcDate_01"
        Me.rbnCalcDate_01.Size = New System.Drawing.Size(27, 26)
        Me.rbnCalcDate_01.TabIndex = 160
        Me.rbnCalcDate_01.TabStop = True
        Me.rbnCalcDate_01.UseVisualStyleBackColor = True
        '
        'PastEst
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(13.0!, 24.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1628, 782)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.btnCreateData)
        Me.Controls.Add(Me.lblCalcCode_1)
        Me.Controls.Add(Me.lblCalcCode_2)
        Me.Controls.Add(Me.lblCalcCode_3)
        Me.Controls.Add(Me.lblCalcCode_4)
        Me.Controls.Add(Me.lblCalcCode_5)
        Me.Controls.Add(Me.btnBack)
        Me.Controls.Add(Me.lblExplanation)
        Me.Controls.Add(Me.btnHelp)
        Me.Controls.Add(Me.PictureBox1)
        Me.Name = "PastEst"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "保管見積結果 データ選択"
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
    Friend WithEvents btnCreateData As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblCalcComment_1 As System.Windows.Forms.Label
    Friend WithEvents lblCalcComment_2 As System.Windows.Forms.Label
    Friend WithEvents lblCalcComment_3 As System.Windows.Forms.Label
    Friend WithEvents lblCalcComment_4 As System.Windows.Forms.Label
    Friend WithEvents lblCalcComment_5 As System.Windows.Forms.Label
    Friend WithEvents lblCalcDate_1 As System.Windows.Forms.Label
    Friend WithEvents lblCalcDate_2 As System.Windows.Forms.Label
    Friend WithEvents lblCalcDate_3 As System.Windows.Forms.Label
    Friend WithEvents lblCalcDate_4 As System.Windows.Forms.Label
    Friend WithEvents lblCalcDate_5 As System.Windows.Forms.Label
    Friend WithEvents lblCalcCode_1 As System.Windows.Forms.Label
    Friend WithEvents lblCalcCode_2 As System.Windows.Forms.Label
    Friend WithEvents lblCalcCode_3 As System.Windows.Forms.Label
    Friend WithEvents lblCalcCode_4 As System.Windows.Forms.Label
    Friend WithEvents lblCalcCode_5 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbnCalcDate_05 As System.Windows.Forms.RadioButton
    Friend WithEvents rbnCalcDate_04 As System.Windows.Forms.RadioButton
    Friend WithEvents rbnCalcDate_03 As System.Windows.Forms.RadioButton
    Friend WithEvents rbnCalcDate_02 As System.Windows.Forms.RadioButton
    Friend WithEvents rbnCalcDate_01 As System.Windows.Forms.RadioButton
End Class
