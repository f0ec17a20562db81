<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class StartPage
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(StartPage))
        Me.btnDBDelete = New System.Windows.Forms.Button()
        Me.lblCalcDate_2 = New System.Windows.Forms.Label()
        Me.lblCalcDate_3 = New System.Windows.Forms.Label()
        Me.lblCalcDate_4 = New System.Windows.Forms.Label()
        Me.lblCalcDate_5 = New System.Windows.Forms.Label()
        Me.lblErrNo = New System.Windows.Forms.Label()
        Me.lblCalcDate = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblSelectPrd = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblCaution = New System.Windows.Forms.Label()
        Me.lblTryFlag = New System.Windows.Forms.Label()
        Me.btnCollectFiles = New System.Windows.Forms.Button()
        Me.btnResult = New System.Windows.Forms.Button()
        Me.btnCreateFiles = New System.Windows.Forms.Button()
        Me.btnPrdSelect = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblNhiDataDate = New System.Windows.Forms.Label()
        Me.lblJanDataDate = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnDataHandring = New System.Windows.Forms.Button()
        Me.btnEND = New System.Windows.Forms.Button()
        Me.lblUsingPeriod = New System.Windows.Forms.Label()
        Me.lblExplanation = New System.Windows.Forms.Label()
        Me.btnHelp = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.lblCalcDate_1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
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
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnDBDelete
        '
        Me.btnDBDelete.BackColor = System.Drawing.Color.Red
        Me.btnDBDelete.Location = New System.Drawing.Point(145, 838)
        Me.btnDBDelete.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.btnDBDelete.Name = "btnDBDelete"
        Me.btnDBDelete.Size = New System.Drawing.Size(189, 48)
        Me.btnDBDelete.TabIndex = 54
        Me.btnDBDelete.Text = "DBデータ削除"
        Me.btnDBDelete.UseVisualStyleBackColor = False
        Me.btnDBDelete.Visible = False
        '
        'lblCalcDate_2
        '
        Me.lblCalcDate_2.AutoSize = True
        Me.lblCalcDate_2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCalcDate_2.Location = New System.Drawing.Point(905, 691)
        Me.lblCalcDate_2.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblCalcDate_2.Name = "lblCalcDate_2"
        Me.lblCalcDate_2.Size = New System.Drawing.Size(154, 26)
        Me.lblCalcDate_2.TabIndex = 53
        Me.lblCalcDate_2.Text = "lblCalcDate_2"
        '
        'lblCalcDate_3
        '
        Me.lblCalcDate_3.AutoSize = True
        Me.lblCalcDate_3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCalcDate_3.Location = New System.Drawing.Point(905, 727)
        Me.lblCalcDate_3.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblCalcDate_3.Name = "lblCalcDate_3"
        Me.lblCalcDate_3.Size = New System.Drawing.Size(154, 26)
        Me.lblCalcDate_3.TabIndex = 52
        Me.lblCalcDate_3.Text = "lblCalcDate_3"
        '
        'lblCalcDate_4
        '
        Me.lblCalcDate_4.AutoSize = True
        Me.lblCalcDate_4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCalcDate_4.Location = New System.Drawing.Point(905, 761)
        Me.lblCalcDate_4.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblCalcDate_4.Name = "lblCalcDate_4"
        Me.lblCalcDate_4.Size = New System.Drawing.Size(154, 26)
        Me.lblCalcDate_4.TabIndex = 51
        Me.lblCalcDate_4.Text = "lblCalcDate_4"
        '
        'lblCalcDate_5
        '
        Me.lblCalcDate_5.AutoSize = True
        Me.lblCalcDate_5.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCalcDate_5.Location = New System.Drawing.Point(905, 795)
        Me.lblCalcDate_5.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblCalcDate_5.Name = "lblCalcDate_5"
        Me.lblCalcDate_5.Size = New System.Drawing.Size(154, 26)
        Me.lblCalcDate_5.TabIndex = 50
        Me.lblCalcDate_5.Text = "lblCalcDate_5"
        '
        'lblErrNo
        '
        Me.lblErrNo.AutoSize = True
        Me.lblErrNo.Location = New System.Drawing.Point(1095, 17)
        Me.lblErrNo.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblErrNo.Name = "lblErrNo"
        Me.lblErrNo.Size = New System.Drawing.Size(89, 24)
        Me.lblErrNo.TabIndex = 49
        Me.lblErrNo.Text = "lblErrNo"
        Me.lblErrNo.Visible = False
        '
        'lblCalcDate
        '
        Me.lblCalcDate.AutoSize = True
        Me.lblCalcDate.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCalcDate.Location = New System.Drawing.Point(905, 595)
        Me.lblCalcDate.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblCalcDate.Name = "lblCalcDate"
        Me.lblCalcDate.Size = New System.Drawing.Size(204, 26)
        Me.lblCalcDate.TabIndex = 48
        Me.lblCalcDate.Text = "集計していません。"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(721, 597)
        Me.Label7.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(171, 26)
        Me.Label7.TabIndex = 47
        Me.Label7.Text = "集計実施日 ： "
        '
        'lblSelectPrd
        '
        Me.lblSelectPrd.AutoSize = True
        Me.lblSelectPrd.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSelectPrd.Location = New System.Drawing.Point(1026, 545)
        Me.lblSelectPrd.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblSelectPrd.Name = "lblSelectPrd"
        Me.lblSelectPrd.Size = New System.Drawing.Size(228, 26)
        Me.lblSelectPrd.TabIndex = 46
        Me.lblSelectPrd.Text = "読込まれていません。"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(812, 545)
        Me.Label5.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(205, 26)
        Me.Label5.TabIndex = 45
        Me.Label5.Text = "品目特定データ ： "
        '
        'lblCaution
        '
        Me.lblCaution.AutoSize = True
        Me.lblCaution.Font = New System.Drawing.Font("MS UI Gothic", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCaution.ForeColor = System.Drawing.Color.Red
        Me.lblCaution.Location = New System.Drawing.Point(645, 369)
        Me.lblCaution.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblCaution.Name = "lblCaution"
        Me.lblCaution.Size = New System.Drawing.Size(183, 38)
        Me.lblCaution.TabIndex = 44
        Me.lblCaution.Text = "lblCaution"
        Me.lblCaution.Visible = False
        '
        'lblTryFlag
        '
        Me.lblTryFlag.AutoSize = True
        Me.lblTryFlag.Location = New System.Drawing.Point(848, 17)
        Me.lblTryFlag.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblTryFlag.Name = "lblTryFlag"
        Me.lblTryFlag.Size = New System.Drawing.Size(105, 24)
        Me.lblTryFlag.TabIndex = 43
        Me.lblTryFlag.Text = "lblTryFlag"
        Me.lblTryFlag.Visible = False
        '
        'btnCollectFiles
        '
        Me.btnCollectFiles.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnCollectFiles.Location = New System.Drawing.Point(108, 499)
        Me.btnCollectFiles.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.btnCollectFiles.Name = "btnCollectFiles"
        Me.btnCollectFiles.Size = New System.Drawing.Size(390, 68)
        Me.btnCollectFiles.TabIndex = 42
        Me.btnCollectFiles.Text = "見積依頼ファイル回収集計"
        Me.btnCollectFiles.UseVisualStyleBackColor = False
        '
        'btnResult
        '
        Me.btnResult.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnResult.Location = New System.Drawing.Point(108, 599)
        Me.btnResult.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.btnResult.Name = "btnResult"
        Me.btnResult.Size = New System.Drawing.Size(390, 68)
        Me.btnResult.TabIndex = 41
        Me.btnResult.Text = "見積 結果検索"
        Me.btnResult.UseVisualStyleBackColor = False
        '
        'btnCreateFiles
        '
        Me.btnCreateFiles.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnCreateFiles.Location = New System.Drawing.Point(108, 399)
        Me.btnCreateFiles.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.btnCreateFiles.Name = "btnCreateFiles"
        Me.btnCreateFiles.Size = New System.Drawing.Size(390, 68)
        Me.btnCreateFiles.TabIndex = 40
        Me.btnCreateFiles.Text = "見積依頼ファイル作成"
        Me.btnCreateFiles.UseVisualStyleBackColor = False
        '
        'btnPrdSelect
        '
        Me.btnPrdSelect.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnPrdSelect.Location = New System.Drawing.Point(108, 299)
        Me.btnPrdSelect.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.btnPrdSelect.Name = "btnPrdSelect"
        Me.btnPrdSelect.Size = New System.Drawing.Size(390, 68)
        Me.btnPrdSelect.TabIndex = 39
        Me.btnPrdSelect.Text = "見積品目特定"
        Me.btnPrdSelect.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(721, 431)
        Me.Label3.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(228, 26)
        Me.Label3.TabIndex = 38
        Me.Label3.Text = "基本データ読込状況"
        '
        'lblNhiDataDate
        '
        Me.lblNhiDataDate.AutoSize = True
        Me.lblNhiDataDate.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblNhiDataDate.Location = New System.Drawing.Point(1026, 509)
        Me.lblNhiDataDate.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblNhiDataDate.Name = "lblNhiDataDate"
        Me.lblNhiDataDate.Size = New System.Drawing.Size(228, 26)
        Me.lblNhiDataDate.TabIndex = 37
        Me.lblNhiDataDate.Text = "読込まれていません。"
        '
        'lblJanDataDate
        '
        Me.lblJanDataDate.AutoSize = True
        Me.lblJanDataDate.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJanDataDate.Location = New System.Drawing.Point(1026, 473)
        Me.lblJanDataDate.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblJanDataDate.Name = "lblJanDataDate"
        Me.lblJanDataDate.Size = New System.Drawing.Size(228, 26)
        Me.lblJanDataDate.TabIndex = 36
        Me.lblJanDataDate.Text = "読込まれていません。"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(812, 509)
        Me.Label2.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(205, 26)
        Me.Label2.TabIndex = 35
        Me.Label2.Text = "薬価基準データ ： "
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(812, 473)
        Me.Label1.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(205, 26)
        Me.Label1.TabIndex = 34
        Me.Label1.Text = "薬品包装データ ： "
        '
        'btnDataHandring
        '
        Me.btnDataHandring.BackColor = System.Drawing.Color.Lime
        Me.btnDataHandring.Location = New System.Drawing.Point(849, 277)
        Me.btnDataHandring.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.btnDataHandring.Name = "btnDataHandring"
        Me.btnDataHandring.Size = New System.Drawing.Size(390, 68)
        Me.btnDataHandring.TabIndex = 33
        Me.btnDataHandring.Text = "基本データ更新"
        Me.btnDataHandring.UseVisualStyleBackColor = False
        '
        'btnEND
        '
        Me.btnEND.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnEND.Location = New System.Drawing.Point(1162, 835)
        Me.btnEND.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.btnEND.Name = "btnEND"
        Me.btnEND.Size = New System.Drawing.Size(243, 84)
        Me.btnEND.TabIndex = 32
        Me.btnEND.Text = "終了"
        Me.btnEND.UseVisualStyleBackColor = False
        '
        'lblUsingPeriod
        '
        Me.lblUsingPeriod.AutoSize = True
        Me.lblUsingPeriod.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblUsingPeriod.Location = New System.Drawing.Point(845, 163)
        Me.lblUsingPeriod.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblUsingPeriod.Name = "lblUsingPeriod"
        Me.lblUsingPeriod.Size = New System.Drawing.Size(205, 33)
        Me.lblUsingPeriod.TabIndex = 31
        Me.lblUsingPeriod.Text = "lblUsingPeriod"
        '
        'lblExplanation
        '
        Me.lblExplanation.AutoSize = True
        Me.lblExplanation.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblExplanation.ForeColor = System.Drawing.Color.Blue
        Me.lblExplanation.Location = New System.Drawing.Point(442, 217)
        Me.lblExplanation.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblExplanation.Name = "lblExplanation"
        Me.lblExplanation.Size = New System.Drawing.Size(247, 38)
        Me.lblExplanation.TabIndex = 30
        Me.lblExplanation.Text = "lblExplanation"
        '
        'btnHelp
        '
        Me.btnHelp.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnHelp.Location = New System.Drawing.Point(995, 57)
        Me.btnHelp.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(325, 68)
        Me.btnHelp.TabIndex = 29
        Me.btnHelp.Text = "ヘルプ"
        Me.btnHelp.UseVisualStyleBackColor = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(3, 1)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(331, 69)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 28
        Me.PictureBox1.TabStop = False
        '
        'lblCalcDate_1
        '
        Me.lblCalcDate_1.AutoSize = True
        Me.lblCalcDate_1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCalcDate_1.Location = New System.Drawing.Point(906, 655)
        Me.lblCalcDate_1.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblCalcDate_1.Name = "lblCalcDate_1"
        Me.lblCalcDate_1.Size = New System.Drawing.Size(154, 26)
        Me.lblCalcDate_1.TabIndex = 55
        Me.lblCalcDate_1.Text = "lblCalcDate_1"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(721, 655)
        Me.Label4.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(145, 26)
        Me.Label4.TabIndex = 56
        Me.Label4.Text = "保管データ ："
        '
        'lblCalcComment_1
        '
        Me.lblCalcComment_1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCalcComment_1.Location = New System.Drawing.Point(1078, 655)
        Me.lblCalcComment_1.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblCalcComment_1.Name = "lblCalcComment_1"
        Me.lblCalcComment_1.Size = New System.Drawing.Size(400, 26)
        Me.lblCalcComment_1.TabIndex = 61
        Me.lblCalcComment_1.Text = "lblCalcComment_1"
        '
        'lblCalcComment_2
        '
        Me.lblCalcComment_2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCalcComment_2.Location = New System.Drawing.Point(1077, 691)
        Me.lblCalcComment_2.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblCalcComment_2.Name = "lblCalcComment_2"
        Me.lblCalcComment_2.Size = New System.Drawing.Size(400, 26)
        Me.lblCalcComment_2.TabIndex = 60
        Me.lblCalcComment_2.Text = "lblCalcComment_2"
        '
        'lblCalcComment_3
        '
        Me.lblCalcComment_3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCalcComment_3.Location = New System.Drawing.Point(1077, 727)
        Me.lblCalcComment_3.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblCalcComment_3.Name = "lblCalcComment_3"
        Me.lblCalcComment_3.Size = New System.Drawing.Size(400, 26)
        Me.lblCalcComment_3.TabIndex = 59
        Me.lblCalcComment_3.Text = "lblCalcComment_3"
        '
        'lblCalcComment_4
        '
        Me.lblCalcComment_4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCalcComment_4.Location = New System.Drawing.Point(1077, 761)
        Me.lblCalcComment_4.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblCalcComment_4.Name = "lblCalcComment_4"
        Me.lblCalcComment_4.Size = New System.Drawing.Size(400, 26)
        Me.lblCalcComment_4.TabIndex = 58
        Me.lblCalcComment_4.Text = "lblCalcComment_4"
        '
        'lblCalcComment_5
        '
        Me.lblCalcComment_5.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCalcComment_5.Location = New System.Drawing.Point(1077, 795)
        Me.lblCalcComment_5.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblCalcComment_5.Name = "lblCalcComment_5"
        Me.lblCalcComment_5.Size = New System.Drawing.Size(400, 26)
        Me.lblCalcComment_5.TabIndex = 57
        Me.lblCalcComment_5.Text = "lblCalcComment_5"
        '
        'lblCalcCode_1
        '
        Me.lblCalcCode_1.AutoSize = True
        Me.lblCalcCode_1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCalcCode_1.Location = New System.Drawing.Point(548, 655)
        Me.lblCalcCode_1.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblCalcCode_1.Name = "lblCalcCode_1"
        Me.lblCalcCode_1.Size = New System.Drawing.Size(159, 26)
        Me.lblCalcCode_1.TabIndex = 66
        Me.lblCalcCode_1.Text = "lblCalcCode_1"
        Me.lblCalcCode_1.Visible = False
        '
        'lblCalcCode_2
        '
        Me.lblCalcCode_2.AutoSize = True
        Me.lblCalcCode_2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCalcCode_2.Location = New System.Drawing.Point(547, 691)
        Me.lblCalcCode_2.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblCalcCode_2.Name = "lblCalcCode_2"
        Me.lblCalcCode_2.Size = New System.Drawing.Size(159, 26)
        Me.lblCalcCode_2.TabIndex = 65
        Me.lblCalcCode_2.Text = "lblCalcCode_2"
        Me.lblCalcCode_2.Visible = False
        '
        'lblCalcCode_3
        '
        Me.lblCalcCode_3.AutoSize = True
        Me.lblCalcCode_3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCalcCode_3.Location = New System.Drawing.Point(547, 727)
        Me.lblCalcCode_3.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblCalcCode_3.Name = "lblCalcCode_3"
        Me.lblCalcCode_3.Size = New System.Drawing.Size(159, 26)
        Me.lblCalcCode_3.TabIndex = 64
        Me.lblCalcCode_3.Text = "lblCalcCode_3"
        Me.lblCalcCode_3.Visible = False
        '
        'lblCalcCode_4
        '
        Me.lblCalcCode_4.AutoSize = True
        Me.lblCalcCode_4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCalcCode_4.Location = New System.Drawing.Point(547, 761)
        Me.lblCalcCode_4.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblCalcCode_4.Name = "lblCalcCode_4"
        Me.lblCalcCode_4.Size = New System.Drawing.Size(159, 26)
        Me.lblCalcCode_4.TabIndex = 63
        Me.lblCalcCode_4.Text = "lblCalcCode_4"
        Me.lblCalcCode_4.Visible = False
        '
        'lblCalcCode_5
        '
        Me.lblCalcCode_5.AutoSize = True
        Me.lblCalcCode_5.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCalcCode_5.Location = New System.Drawing.Point(547, 795)
        Me.lblCalcCode_5.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblCalcCode_5.Name = "lblCalcCode_5"
        Me.lblCalcCode_5.Size = New System.Drawing.Size(159, 26)
        Me.lblCalcCode_5.TabIndex = 62
        Me.lblCalcCode_5.Text = "lblCalcCode_5"
        Me.lblCalcCode_5.Visible = False
        '
        'StartPage
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(13.0!, 24.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1459, 941)
        Me.Controls.Add(Me.lblCalcCode_1)
        Me.Controls.Add(Me.lblCalcCode_2)
        Me.Controls.Add(Me.lblCalcCode_3)
        Me.Controls.Add(Me.lblCalcCode_4)
        Me.Controls.Add(Me.lblCalcCode_5)
        Me.Controls.Add(Me.lblCalcComment_1)
        Me.Controls.Add(Me.lblCalcComment_2)
        Me.Controls.Add(Me.lblCalcComment_3)
        Me.Controls.Add(Me.lblCalcComment_4)
        Me.Controls.Add(Me.lblCalcComment_5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lblCalcDate_1)
        Me.Controls.Add(Me.btnDBDelete)
        Me.Controls.Add(Me.lblCalcDate_2)
        Me.Controls.Add(Me.lblCalcDate_3)
        Me.Controls.Add(Me.lblCalcDate_4)
        Me.Controls.Add(Me.lblCalcDate_5)
        Me.Controls.Add(Me.lblErrNo)
        Me.Controls.Add(Me.lblCalcDate)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.lblSelectPrd)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.lblCaution)
        Me.Controls.Add(Me.lblTryFlag)
        Me.Controls.Add(Me.btnCollectFiles)
        Me.Controls.Add(Me.btnResult)
        Me.Controls.Add(Me.btnCreateFiles)
        Me.Controls.Add(Me.btnPrdSelect)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lblNhiDataDate)
        Me.Controls.Add(Me.lblJanDataDate)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnDataHandring)
        Me.Controls.Add(Me.btnEND)
        Me.Controls.Add(Me.lblUsingPeriod)
        Me.Controls.Add(Me.lblExplanation)
        Me.Controls.Add(Me.btnHelp)
        Me.Controls.Add(Me.PictureBox1)
        Me.Name = "StartPage"
        Me.Text = "スタートページ"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnDBDelete As System.Windows.Forms.Button
    Friend WithEvents lblCalcDate_2 As System.Windows.Forms.Label
    Friend WithEvents lblCalcDate_3 As System.Windows.Forms.Label
    Friend WithEvents lblCalcDate_4 As System.Windows.Forms.Label
    Friend WithEvents lblCalcDate_5 As System.Windows.Forms.Label
    Friend WithEvents lblErrNo As System.Windows.Forms.Label
    Friend WithEvents lblCalcDate As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblSelectPrd As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblCaution As System.Windows.Forms.Label
    Friend WithEvents lblTryFlag As System.Windows.Forms.Label
    Friend WithEvents btnCollectFiles As System.Windows.Forms.Button
    Friend WithEvents btnResult As System.Windows.Forms.Button
    Friend WithEvents btnCreateFiles As System.Windows.Forms.Button
    Friend WithEvents btnPrdSelect As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblNhiDataDate As System.Windows.Forms.Label
    Friend WithEvents lblJanDataDate As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnDataHandring As System.Windows.Forms.Button
    Friend WithEvents btnEND As System.Windows.Forms.Button
    Friend WithEvents lblUsingPeriod As System.Windows.Forms.Label
    Friend WithEvents lblExplanation As System.Windows.Forms.Label
    Friend WithEvents btnHelp As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblCalcDate_1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblCalcComment_1 As System.Windows.Forms.Label
    Friend WithEvents lblCalcComment_2 As System.Windows.Forms.Label
    Friend WithEvents lblCalcComment_3 As System.Windows.Forms.Label
    Friend WithEvents lblCalcComment_4 As System.Windows.Forms.Label
    Friend WithEvents lblCalcComment_5 As System.Windows.Forms.Label
    Friend WithEvents lblCalcCode_1 As System.Windows.Forms.Label
    Friend WithEvents lblCalcCode_2 As System.Windows.Forms.Label
    Friend WithEvents lblCalcCode_3 As System.Windows.Forms.Label
    Friend WithEvents lblCalcCode_4 As System.Windows.Forms.Label
    Friend WithEvents lblCalcCode_5 As System.Windows.Forms.Label

End Class
