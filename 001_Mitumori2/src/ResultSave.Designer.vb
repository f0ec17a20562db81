<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ResultSave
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ResultSave))
        Me.btnEditComment_1 = New System.Windows.Forms.Button()
        Me.btnDataSave_1 = New System.Windows.Forms.Button()
        Me.btnBack = New System.Windows.Forms.Button()
        Me.lblExplanation = New System.Windows.Forms.Label()
        Me.btnHelp = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblCalcDate_1 = New System.Windows.Forms.Label()
        Me.lblCalcDate_2 = New System.Windows.Forms.Label()
        Me.lblCalcDate_3 = New System.Windows.Forms.Label()
        Me.lblCalcDate_4 = New System.Windows.Forms.Label()
        Me.lblCalcDate_5 = New System.Windows.Forms.Label()
        Me.lblCalcDate = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblCalcComment_1 = New System.Windows.Forms.Label()
        Me.lblCalcComment_2 = New System.Windows.Forms.Label()
        Me.lblCalcComment_3 = New System.Windows.Forms.Label()
        Me.lblCalcComment_4 = New System.Windows.Forms.Label()
        Me.lblCalcComment_5 = New System.Windows.Forms.Label()
        Me.lblCalcCode_1 = New System.Windows.Forms.Label()
        Me.lblCalcCode_2 = New System.Windows.Forms.Label()
        Me.lblCalcCode_3 = New System.Windows.Forms.Label()
        Me.lblCalcCode_4 = New System.Windows.Forms.Label()
        Me.lblCalcCode_5 = New System.Windows.Forms.Label()
        Me.btnEditComment_5 = New System.Windows.Forms.Button()
        Me.btnEditComment_4 = New System.Windows.Forms.Button()
        Me.btnEditComment_3 = New System.Windows.Forms.Button()
        Me.btnEditComment_2 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtExplanation = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.btnDataSave_5 = New System.Windows.Forms.Button()
        Me.btnDataSave_4 = New System.Windows.Forms.Button()
        Me.btnDataSave_3 = New System.Windows.Forms.Button()
        Me.btnDataSave_2 = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lblCalcCode = New System.Windows.Forms.Label()
        Me.lblCommentEditGuide = New System.Windows.Forms.Label()
        Me.btnEditdone = New System.Windows.Forms.Button()
        Me.lblEditCode = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.btnCancel = New System.Windows.Forms.Button()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnEditComment_1
        '
        Me.btnEditComment_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnEditComment_1.Location = New System.Drawing.Point(1337, 468)
        Me.btnEditComment_1.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.btnEditComment_1.Name = "btnEditComment_1"
        Me.btnEditComment_1.Size = New System.Drawing.Size(163, 43)
        Me.btnEditComment_1.TabIndex = 21
        Me.btnEditComment_1.Text = "説明 修正"
        Me.btnEditComment_1.UseVisualStyleBackColor = False
        '
        'btnDataSave_1
        '
        Me.btnDataSave_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnDataSave_1.Location = New System.Drawing.Point(149, 468)
        Me.btnDataSave_1.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.btnDataSave_1.Name = "btnDataSave_1"
        Me.btnDataSave_1.Size = New System.Drawing.Size(219, 43)
        Me.btnDataSave_1.TabIndex = 20
        Me.btnDataSave_1.Text = "集計データを保管"
        Me.btnDataSave_1.UseVisualStyleBackColor = False
        '
        'btnBack
        '
        Me.btnBack.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnBack.Location = New System.Drawing.Point(1161, 138)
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
        Me.lblExplanation.Location = New System.Drawing.Point(723, 236)
        Me.lblExplanation.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblExplanation.Name = "lblExplanation"
        Me.lblExplanation.Size = New System.Drawing.Size(247, 38)
        Me.lblExplanation.TabIndex = 18
        Me.lblExplanation.Text = "lblExplanation"
        '
        'btnHelp
        '
        Me.btnHelp.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnHelp.Location = New System.Drawing.Point(923, 24)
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
        Me.PictureBox1.Location = New System.Drawing.Point(4, 2)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(331, 69)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 16
        Me.PictureBox1.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(201, 413)
        Me.Label4.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(185, 33)
        Me.Label4.TabIndex = 62
        Me.Label4.Text = "保管済データ"
        '
        'lblCalcDate_1
        '
        Me.lblCalcDate_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCalcDate_1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCalcDate_1.Location = New System.Drawing.Point(454, 471)
        Me.lblCalcDate_1.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblCalcDate_1.Name = "lblCalcDate_1"
        Me.lblCalcDate_1.Size = New System.Drawing.Size(192, 40)
        Me.lblCalcDate_1.TabIndex = 61
        Me.lblCalcDate_1.Text = "lblCalcDate_1"
        Me.lblCalcDate_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCalcDate_2
        '
        Me.lblCalcDate_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCalcDate_2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCalcDate_2.Location = New System.Drawing.Point(454, 521)
        Me.lblCalcDate_2.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblCalcDate_2.Name = "lblCalcDate_2"
        Me.lblCalcDate_2.Size = New System.Drawing.Size(192, 40)
        Me.lblCalcDate_2.TabIndex = 60
        Me.lblCalcDate_2.Text = "lblCalcDate_2"
        Me.lblCalcDate_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCalcDate_3
        '
        Me.lblCalcDate_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCalcDate_3.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCalcDate_3.Location = New System.Drawing.Point(454, 571)
        Me.lblCalcDate_3.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblCalcDate_3.Name = "lblCalcDate_3"
        Me.lblCalcDate_3.Size = New System.Drawing.Size(192, 40)
        Me.lblCalcDate_3.TabIndex = 59
        Me.lblCalcDate_3.Text = "lblCalcDate_3"
        Me.lblCalcDate_3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCalcDate_4
        '
        Me.lblCalcDate_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCalcDate_4.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCalcDate_4.Location = New System.Drawing.Point(454, 621)
        Me.lblCalcDate_4.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblCalcDate_4.Name = "lblCalcDate_4"
        Me.lblCalcDate_4.Size = New System.Drawing.Size(192, 40)
        Me.lblCalcDate_4.TabIndex = 58
        Me.lblCalcDate_4.Text = "lblCalcDate_4"
        Me.lblCalcDate_4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCalcDate_5
        '
        Me.lblCalcDate_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCalcDate_5.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCalcDate_5.Location = New System.Drawing.Point(454, 671)
        Me.lblCalcDate_5.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblCalcDate_5.Name = "lblCalcDate_5"
        Me.lblCalcDate_5.Size = New System.Drawing.Size(192, 40)
        Me.lblCalcDate_5.TabIndex = 57
        Me.lblCalcDate_5.Text = "lblCalcDate_5"
        Me.lblCalcDate_5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCalcDate
        '
        Me.lblCalcDate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCalcDate.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCalcDate.Location = New System.Drawing.Point(451, 337)
        Me.lblCalcDate.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblCalcDate.Name = "lblCalcDate"
        Me.lblCalcDate.Size = New System.Drawing.Size(192, 40)
        Me.lblCalcDate.TabIndex = 64
        Me.lblCalcDate.Text = "lblCalcDate"
        Me.lblCalcDate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(259, 301)
        Me.Label7.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(153, 33)
        Me.Label7.TabIndex = 63
        Me.Label7.Text = "集計データ"
        '
        'lblCalcComment_1
        '
        Me.lblCalcComment_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCalcComment_1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCalcComment_1.Location = New System.Drawing.Point(677, 471)
        Me.lblCalcComment_1.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblCalcComment_1.Name = "lblCalcComment_1"
        Me.lblCalcComment_1.Size = New System.Drawing.Size(615, 40)
        Me.lblCalcComment_1.TabIndex = 69
        Me.lblCalcComment_1.Text = "lblCalcComment_1"
        Me.lblCalcComment_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCalcComment_2
        '
        Me.lblCalcComment_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCalcComment_2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCalcComment_2.Location = New System.Drawing.Point(677, 521)
        Me.lblCalcComment_2.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblCalcComment_2.Name = "lblCalcComment_2"
        Me.lblCalcComment_2.Size = New System.Drawing.Size(615, 40)
        Me.lblCalcComment_2.TabIndex = 68
        Me.lblCalcComment_2.Text = "lblCalcComment_2"
        Me.lblCalcComment_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCalcComment_3
        '
        Me.lblCalcComment_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCalcComment_3.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCalcComment_3.Location = New System.Drawing.Point(677, 571)
        Me.lblCalcComment_3.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblCalcComment_3.Name = "lblCalcComment_3"
        Me.lblCalcComment_3.Size = New System.Drawing.Size(615, 40)
        Me.lblCalcComment_3.TabIndex = 67
        Me.lblCalcComment_3.Text = "lblCalcComment_3"
        Me.lblCalcComment_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCalcComment_4
        '
        Me.lblCalcComment_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCalcComment_4.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCalcComment_4.Location = New System.Drawing.Point(677, 621)
        Me.lblCalcComment_4.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblCalcComment_4.Name = "lblCalcComment_4"
        Me.lblCalcComment_4.Size = New System.Drawing.Size(615, 40)
        Me.lblCalcComment_4.TabIndex = 66
        Me.lblCalcComment_4.Text = "lblCalcComment_4"
        Me.lblCalcComment_4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCalcComment_5
        '
        Me.lblCalcComment_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCalcComment_5.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCalcComment_5.Location = New System.Drawing.Point(677, 671)
        Me.lblCalcComment_5.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblCalcComment_5.Name = "lblCalcComment_5"
        Me.lblCalcComment_5.Size = New System.Drawing.Size(615, 40)
        Me.lblCalcComment_5.TabIndex = 65
        Me.lblCalcComment_5.Text = "lblCalcComment_5"
        Me.lblCalcComment_5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCalcCode_1
        '
        Me.lblCalcCode_1.AutoSize = True
        Me.lblCalcCode_1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCalcCode_1.Location = New System.Drawing.Point(16, 475)
        Me.lblCalcCode_1.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblCalcCode_1.Name = "lblCalcCode_1"
        Me.lblCalcCode_1.Size = New System.Drawing.Size(147, 24)
        Me.lblCalcCode_1.TabIndex = 74
        Me.lblCalcCode_1.Text = "lblCalcCode_1"
        Me.lblCalcCode_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblCalcCode_1.Visible = False
        '
        'lblCalcCode_2
        '
        Me.lblCalcCode_2.AutoSize = True
        Me.lblCalcCode_2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCalcCode_2.Location = New System.Drawing.Point(16, 525)
        Me.lblCalcCode_2.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblCalcCode_2.Name = "lblCalcCode_2"
        Me.lblCalcCode_2.Size = New System.Drawing.Size(147, 24)
        Me.lblCalcCode_2.TabIndex = 73
        Me.lblCalcCode_2.Text = "lblCalcCode_2"
        Me.lblCalcCode_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblCalcCode_2.Visible = False
        '
        'lblCalcCode_3
        '
        Me.lblCalcCode_3.AutoSize = True
        Me.lblCalcCode_3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCalcCode_3.Location = New System.Drawing.Point(16, 575)
        Me.lblCalcCode_3.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblCalcCode_3.Name = "lblCalcCode_3"
        Me.lblCalcCode_3.Size = New System.Drawing.Size(147, 24)
        Me.lblCalcCode_3.TabIndex = 72
        Me.lblCalcCode_3.Text = "lblCalcCode_3"
        Me.lblCalcCode_3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblCalcCode_3.Visible = False
        '
        'lblCalcCode_4
        '
        Me.lblCalcCode_4.AutoSize = True
        Me.lblCalcCode_4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCalcCode_4.Location = New System.Drawing.Point(16, 625)
        Me.lblCalcCode_4.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblCalcCode_4.Name = "lblCalcCode_4"
        Me.lblCalcCode_4.Size = New System.Drawing.Size(147, 24)
        Me.lblCalcCode_4.TabIndex = 71
        Me.lblCalcCode_4.Text = "lblCalcCode_4"
        Me.lblCalcCode_4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblCalcCode_4.Visible = False
        '
        'lblCalcCode_5
        '
        Me.lblCalcCode_5.AutoSize = True
        Me.lblCalcCode_5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCalcCode_5.Location = New System.Drawing.Point(16, 675)
        Me.lblCalcCode_5.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblCalcCode_5.Name = "lblCalcCode_5"
        Me.lblCalcCode_5.Size = New System.Drawing.Size(147, 24)
        Me.lblCalcCode_5.TabIndex = 70
        Me.lblCalcCode_5.Text = "lblCalcCode_5"
        Me.lblCalcCode_5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblCalcCode_5.Visible = False
        '
        'btnEditComment_5
        '
        Me.btnEditComment_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnEditComment_5.Location = New System.Drawing.Point(1337, 668)
        Me.btnEditComment_5.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.btnEditComment_5.Name = "btnEditComment_5"
        Me.btnEditComment_5.Size = New System.Drawing.Size(163, 43)
        Me.btnEditComment_5.TabIndex = 75
        Me.btnEditComment_5.Text = "説明 修正"
        Me.btnEditComment_5.UseVisualStyleBackColor = False
        '
        'btnEditComment_4
        '
        Me.btnEditComment_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnEditComment_4.Location = New System.Drawing.Point(1337, 618)
        Me.btnEditComment_4.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.btnEditComment_4.Name = "btnEditComment_4"
        Me.btnEditComment_4.Size = New System.Drawing.Size(163, 43)
        Me.btnEditComment_4.TabIndex = 76
        Me.btnEditComment_4.Text = "説明 修正"
        Me.btnEditComment_4.UseVisualStyleBackColor = False
        '
        'btnEditComment_3
        '
        Me.btnEditComment_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnEditComment_3.Location = New System.Drawing.Point(1337, 568)
        Me.btnEditComment_3.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.btnEditComment_3.Name = "btnEditComment_3"
        Me.btnEditComment_3.Size = New System.Drawing.Size(163, 43)
        Me.btnEditComment_3.TabIndex = 77
        Me.btnEditComment_3.Text = "説明 修正"
        Me.btnEditComment_3.UseVisualStyleBackColor = False
        '
        'btnEditComment_2
        '
        Me.btnEditComment_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnEditComment_2.Location = New System.Drawing.Point(1337, 518)
        Me.btnEditComment_2.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.btnEditComment_2.Name = "btnEditComment_2"
        Me.btnEditComment_2.Size = New System.Drawing.Size(163, 43)
        Me.btnEditComment_2.TabIndex = 78
        Me.btnEditComment_2.Text = "説明 修正"
        Me.btnEditComment_2.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(460, 440)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(82, 24)
        Me.Label1.TabIndex = 79
        Me.Label1.Text = "集計日"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(684, 440)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(58, 24)
        Me.Label2.TabIndex = 80
        Me.Label2.Text = "説明"
        '
        'txtExplanation
        '
        Me.txtExplanation.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtExplanation.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtExplanation.Location = New System.Drawing.Point(663, 337)
        Me.txtExplanation.Name = "txtExplanation"
        Me.txtExplanation.Size = New System.Drawing.Size(615, 39)
        Me.txtExplanation.TabIndex = 81
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(670, 310)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(58, 24)
        Me.Label3.TabIndex = 83
        Me.Label3.Text = "説明"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(446, 310)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(82, 24)
        Me.Label5.TabIndex = 82
        Me.Label5.Text = "集計日"
        '
        'btnDataSave_5
        '
        Me.btnDataSave_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnDataSave_5.Location = New System.Drawing.Point(149, 668)
        Me.btnDataSave_5.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.btnDataSave_5.Name = "btnDataSave_5"
        Me.btnDataSave_5.Size = New System.Drawing.Size(219, 43)
        Me.btnDataSave_5.TabIndex = 84
        Me.btnDataSave_5.Text = "集計データを保管"
        Me.btnDataSave_5.UseVisualStyleBackColor = False
        '
        'btnDataSave_4
        '
        Me.btnDataSave_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnDataSave_4.Location = New System.Drawing.Point(149, 618)
        Me.btnDataSave_4.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.btnDataSave_4.Name = "btnDataSave_4"
        Me.btnDataSave_4.Size = New System.Drawing.Size(219, 43)
        Me.btnDataSave_4.TabIndex = 85
        Me.btnDataSave_4.Text = "集計データを保管"
        Me.btnDataSave_4.UseVisualStyleBackColor = False
        '
        'btnDataSave_3
        '
        Me.btnDataSave_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnDataSave_3.Location = New System.Drawing.Point(149, 568)
        Me.btnDataSave_3.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.btnDataSave_3.Name = "btnDataSave_3"
        Me.btnDataSave_3.Size = New System.Drawing.Size(219, 43)
        Me.btnDataSave_3.TabIndex = 86
        Me.btnDataSave_3.Text = "集計データを保管"
        Me.btnDataSave_3.UseVisualStyleBackColor = False
        '
        'btnDataSave_2
        '
        Me.btnDataSave_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnDataSave_2.Location = New System.Drawing.Point(149, 518)
        Me.btnDataSave_2.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.btnDataSave_2.Name = "btnDataSave_2"
        Me.btnDataSave_2.Size = New System.Drawing.Size(219, 43)
        Me.btnDataSave_2.TabIndex = 87
        Me.btnDataSave_2.Text = "集計データを保管"
        Me.btnDataSave_2.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(390, 471)
        Me.Label6.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(53, 33)
        Me.Label6.TabIndex = 88
        Me.Label6.Text = "１："
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.Location = New System.Drawing.Point(390, 520)
        Me.Label8.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(53, 33)
        Me.Label8.TabIndex = 89
        Me.Label8.Text = "２："
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.Location = New System.Drawing.Point(390, 570)
        Me.Label9.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(53, 33)
        Me.Label9.TabIndex = 90
        Me.Label9.Text = "３："
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.Location = New System.Drawing.Point(390, 620)
        Me.Label10.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(53, 33)
        Me.Label10.TabIndex = 91
        Me.Label10.Text = "４："
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.Location = New System.Drawing.Point(390, 670)
        Me.Label11.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(53, 33)
        Me.Label11.TabIndex = 92
        Me.Label11.Text = "５："
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCalcCode
        '
        Me.lblCalcCode.AutoSize = True
        Me.lblCalcCode.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCalcCode.Location = New System.Drawing.Point(16, 724)
        Me.lblCalcCode.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblCalcCode.Name = "lblCalcCode"
        Me.lblCalcCode.Size = New System.Drawing.Size(128, 24)
        Me.lblCalcCode.TabIndex = 93
        Me.lblCalcCode.Text = "lblCalcCode"
        Me.lblCalcCode.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblCalcCode.Visible = False
        '
        'lblCommentEditGuide
        '
        Me.lblCommentEditGuide.AutoSize = True
        Me.lblCommentEditGuide.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCommentEditGuide.ForeColor = System.Drawing.Color.Red
        Me.lblCommentEditGuide.Location = New System.Drawing.Point(512, 389)
        Me.lblCommentEditGuide.Name = "lblCommentEditGuide"
        Me.lblCommentEditGuide.Size = New System.Drawing.Size(243, 24)
        Me.lblCommentEditGuide.TabIndex = 94
        Me.lblCommentEditGuide.Text = "lblCommentEditGuide"
        Me.lblCommentEditGuide.Visible = False
        '
        'btnEditdone
        '
        Me.btnEditdone.BackColor = System.Drawing.Color.Lime
        Me.btnEditdone.Location = New System.Drawing.Point(1317, 314)
        Me.btnEditdone.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.btnEditdone.Name = "btnEditdone"
        Me.btnEditdone.Size = New System.Drawing.Size(194, 43)
        Me.btnEditdone.TabIndex = 95
        Me.btnEditdone.Text = "修正 実行"
        Me.btnEditdone.UseVisualStyleBackColor = False
        Me.btnEditdone.Visible = False
        '
        'lblEditCode
        '
        Me.lblEditCode.AutoSize = True
        Me.lblEditCode.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblEditCode.Location = New System.Drawing.Point(1313, 276)
        Me.lblEditCode.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblEditCode.Name = "lblEditCode"
        Me.lblEditCode.Size = New System.Drawing.Size(123, 24)
        Me.lblEditCode.TabIndex = 96
        Me.lblEditCode.Text = "lblEditCode"
        Me.lblEditCode.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblEditCode.Visible = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.Color.Red
        Me.Label12.Location = New System.Drawing.Point(498, 724)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(472, 24)
        Me.Label12.TabIndex = 97
        Me.Label12.Text = "（集計日に基づいて並び替えて表示しています。）"
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnCancel.Location = New System.Drawing.Point(1317, 364)
        Me.btnCancel.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(194, 43)
        Me.btnCancel.TabIndex = 98
        Me.btnCancel.Text = "修正 キャンセル"
        Me.btnCancel.UseVisualStyleBackColor = False
        Me.btnCancel.Visible = False
        '
        'ResultSave
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(13.0!, 24.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1551, 780)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.lblEditCode)
        Me.Controls.Add(Me.btnEditdone)
        Me.Controls.Add(Me.lblCommentEditGuide)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.btnDataSave_2)
        Me.Controls.Add(Me.btnDataSave_3)
        Me.Controls.Add(Me.btnDataSave_4)
        Me.Controls.Add(Me.btnDataSave_5)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtExplanation)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnEditComment_2)
        Me.Controls.Add(Me.btnEditComment_3)
        Me.Controls.Add(Me.btnEditComment_4)
        Me.Controls.Add(Me.btnEditComment_5)
        Me.Controls.Add(Me.lblCalcComment_1)
        Me.Controls.Add(Me.lblCalcComment_2)
        Me.Controls.Add(Me.lblCalcComment_3)
        Me.Controls.Add(Me.lblCalcComment_4)
        Me.Controls.Add(Me.lblCalcComment_5)
        Me.Controls.Add(Me.lblCalcDate)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lblCalcDate_1)
        Me.Controls.Add(Me.lblCalcDate_2)
        Me.Controls.Add(Me.lblCalcDate_3)
        Me.Controls.Add(Me.lblCalcDate_4)
        Me.Controls.Add(Me.lblCalcDate_5)
        Me.Controls.Add(Me.btnEditComment_1)
        Me.Controls.Add(Me.btnDataSave_1)
        Me.Controls.Add(Me.btnBack)
        Me.Controls.Add(Me.lblExplanation)
        Me.Controls.Add(Me.btnHelp)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.lblCalcCode)
        Me.Controls.Add(Me.lblCalcCode_1)
        Me.Controls.Add(Me.lblCalcCode_2)
        Me.Controls.Add(Me.lblCalcCode_3)
        Me.Controls.Add(Me.lblCalcCode_4)
        Me.Controls.Add(Me.lblCalcCode_5)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.Name = "ResultSave"
        Me.Text = "見積結果 検索表示"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnEditComment_1 As Button
    Friend WithEvents btnDataSave_1 As Button
    Friend WithEvents btnBack As Button
    Friend WithEvents lblExplanation As Label
    Friend WithEvents btnHelp As Button
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Label4 As Label
    Friend WithEvents lblCalcDate_1 As Label
    Friend WithEvents lblCalcDate_2 As Label
    Friend WithEvents lblCalcDate_3 As Label
    Friend WithEvents lblCalcDate_4 As Label
    Friend WithEvents lblCalcDate_5 As Label
    Friend WithEvents lblCalcDate As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents lblCalcComment_1 As Label
    Friend WithEvents lblCalcComment_2 As Label
    Friend WithEvents lblCalcComment_3 As Label
    Friend WithEvents lblCalcComment_4 As Label
    Friend WithEvents lblCalcComment_5 As Label
    Friend WithEvents lblCalcCode_1 As Label
    Friend WithEvents lblCalcCode_2 As Label
    Friend WithEvents lblCalcCode_3 As Label
    Friend WithEvents lblCalcCode_4 As Label
    Friend WithEvents lblCalcCode_5 As Label
    Friend WithEvents btnEditComment_5 As Button
    Friend WithEvents btnEditComment_4 As Button
    Friend WithEvents btnEditComment_3 As Button
    Friend WithEvents btnEditComment_2 As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents txtExplanation As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents btnDataSave_5 As Button
    Friend WithEvents btnDataSave_4 As Button
    Friend WithEvents btnDataSave_3 As Button
    Friend WithEvents btnDataSave_2 As Button
    Friend WithEvents Label6 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents lblCalcCode As Label
    Friend WithEvents lblCommentEditGuide As Label
    Friend WithEvents btnEditdone As Button
    Friend WithEvents lblEditCode As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents btnCancel As Button
End Class
