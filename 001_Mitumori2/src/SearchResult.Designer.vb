<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SearchResult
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SearchResult))
        Me.btnResultFileOut = New System.Windows.Forms.Button()
        Me.btnResultList = New System.Windows.Forms.Button()
        Me.btnUnitProfit = New System.Windows.Forms.Button()
        Me.btnBack = New System.Windows.Forms.Button()
        Me.lblExplanation = New System.Windows.Forms.Label()
        Me.btnHelp = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.lblCalcDate = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.lblCalcComment_1 = New System.Windows.Forms.Label()
        Me.lblCalcComment_2 = New System.Windows.Forms.Label()
        Me.lblCalcComment_3 = New System.Windows.Forms.Label()
        Me.lblCalcComment_4 = New System.Windows.Forms.Label()
        Me.lblCalcComment_5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblCalcDate_1 = New System.Windows.Forms.Label()
        Me.lblCalcDate_2 = New System.Windows.Forms.Label()
        Me.lblCalcDate_3 = New System.Windows.Forms.Label()
        Me.lblCalcDate_4 = New System.Windows.Forms.Label()
        Me.lblCalcDate_5 = New System.Windows.Forms.Label()
        Me.btnProductEstChange = New System.Windows.Forms.Button()
        Me.btnWsEstPriceChange = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblCalcCode_1 = New System.Windows.Forms.Label()
        Me.lblCalcCode_2 = New System.Windows.Forms.Label()
        Me.lblCalcCode_3 = New System.Windows.Forms.Label()
        Me.lblCalcCode_4 = New System.Windows.Forms.Label()
        Me.lblCalcCode_5 = New System.Windows.Forms.Label()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnResultFileOut
        '
        Me.btnResultFileOut.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnResultFileOut.Location = New System.Drawing.Point(690, 39)
        Me.btnResultFileOut.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.btnResultFileOut.Name = "btnResultFileOut"
        Me.btnResultFileOut.Size = New System.Drawing.Size(480, 68)
        Me.btnResultFileOut.TabIndex = 23
        Me.btnResultFileOut.Text = "見積結果 ファイル出力"
        Me.btnResultFileOut.UseVisualStyleBackColor = False
        '
        'btnResultList
        '
        Me.btnResultList.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnResultList.Location = New System.Drawing.Point(61, 133)
        Me.btnResultList.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.btnResultList.Name = "btnResultList"
        Me.btnResultList.Size = New System.Drawing.Size(480, 68)
        Me.btnResultList.TabIndex = 21
        Me.btnResultList.Text = "見積結果 一覧表 表示"
        Me.btnResultList.UseVisualStyleBackColor = False
        '
        'btnUnitProfit
        '
        Me.btnUnitProfit.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnUnitProfit.Location = New System.Drawing.Point(61, 39)
        Me.btnUnitProfit.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.btnUnitProfit.Name = "btnUnitProfit"
        Me.btnUnitProfit.Size = New System.Drawing.Size(480, 68)
        Me.btnUnitProfit.TabIndex = 20
        Me.btnUnitProfit.Text = "落札品目 検索表示、出力"
        Me.btnUnitProfit.UseVisualStyleBackColor = False
        '
        'btnBack
        '
        Me.btnBack.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnBack.Location = New System.Drawing.Point(1164, 123)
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
        Me.lblExplanation.Location = New System.Drawing.Point(671, 212)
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
        'lblCalcDate
        '
        Me.lblCalcDate.AutoSize = True
        Me.lblCalcDate.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCalcDate.Location = New System.Drawing.Point(850, 154)
        Me.lblCalcDate.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblCalcDate.Name = "lblCalcDate"
        Me.lblCalcDate.Size = New System.Drawing.Size(204, 26)
        Me.lblCalcDate.TabIndex = 50
        Me.lblCalcDate.Text = "集計していません。"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(666, 156)
        Me.Label7.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(171, 26)
        Me.Label7.TabIndex = 49
        Me.Label7.Text = "集計実施日 ： "
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnUnitProfit)
        Me.GroupBox1.Controls.Add(Me.lblCalcDate)
        Me.GroupBox1.Controls.Add(Me.btnResultFileOut)
        Me.GroupBox1.Controls.Add(Me.btnResultList)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Location = New System.Drawing.Point(108, 286)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1282, 227)
        Me.GroupBox1.TabIndex = 52
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "集計結果"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lblCalcComment_1)
        Me.GroupBox2.Controls.Add(Me.lblCalcComment_2)
        Me.GroupBox2.Controls.Add(Me.lblCalcComment_3)
        Me.GroupBox2.Controls.Add(Me.lblCalcComment_4)
        Me.GroupBox2.Controls.Add(Me.lblCalcComment_5)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.lblCalcDate_1)
        Me.GroupBox2.Controls.Add(Me.lblCalcDate_2)
        Me.GroupBox2.Controls.Add(Me.lblCalcDate_3)
        Me.GroupBox2.Controls.Add(Me.lblCalcDate_4)
        Me.GroupBox2.Controls.Add(Me.lblCalcDate_5)
        Me.GroupBox2.Controls.Add(Me.btnProductEstChange)
        Me.GroupBox2.Controls.Add(Me.btnWsEstPriceChange)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Location = New System.Drawing.Point(108, 541)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(1282, 247)
        Me.GroupBox2.TabIndex = 53
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "保存見積 分析"
        '
        'lblCalcComment_1
        '
        Me.lblCalcComment_1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCalcComment_1.Location = New System.Drawing.Point(840, 66)
        Me.lblCalcComment_1.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblCalcComment_1.Name = "lblCalcComment_1"
        Me.lblCalcComment_1.Size = New System.Drawing.Size(400, 26)
        Me.lblCalcComment_1.TabIndex = 72
        Me.lblCalcComment_1.Text = "lblCalcComment_1"
        '
        'lblCalcComment_2
        '
        Me.lblCalcComment_2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCalcComment_2.Location = New System.Drawing.Point(839, 102)
        Me.lblCalcComment_2.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblCalcComment_2.Name = "lblCalcComment_2"
        Me.lblCalcComment_2.Size = New System.Drawing.Size(400, 26)
        Me.lblCalcComment_2.TabIndex = 71
        Me.lblCalcComment_2.Text = "lblCalcComment_2"
        '
        'lblCalcComment_3
        '
        Me.lblCalcComment_3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCalcComment_3.Location = New System.Drawing.Point(839, 138)
        Me.lblCalcComment_3.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblCalcComment_3.Name = "lblCalcComment_3"
        Me.lblCalcComment_3.Size = New System.Drawing.Size(400, 26)
        Me.lblCalcComment_3.TabIndex = 70
        Me.lblCalcComment_3.Text = "lblCalcComment_3"
        '
        'lblCalcComment_4
        '
        Me.lblCalcComment_4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCalcComment_4.Location = New System.Drawing.Point(839, 172)
        Me.lblCalcComment_4.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblCalcComment_4.Name = "lblCalcComment_4"
        Me.lblCalcComment_4.Size = New System.Drawing.Size(400, 26)
        Me.lblCalcComment_4.TabIndex = 69
        Me.lblCalcComment_4.Text = "lblCalcComment_4"
        '
        'lblCalcComment_5
        '
        Me.lblCalcComment_5.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCalcComment_5.Location = New System.Drawing.Point(839, 206)
        Me.lblCalcComment_5.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblCalcComment_5.Name = "lblCalcComment_5"
        Me.lblCalcComment_5.Size = New System.Drawing.Size(400, 26)
        Me.lblCalcComment_5.TabIndex = 68
        Me.lblCalcComment_5.Text = "lblCalcComment_5"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(594, 27)
        Me.Label4.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(145, 26)
        Me.Label4.TabIndex = 67
        Me.Label4.Text = "保管データ ："
        '
        'lblCalcDate_1
        '
        Me.lblCalcDate_1.AutoSize = True
        Me.lblCalcDate_1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCalcDate_1.Location = New System.Drawing.Point(668, 66)
        Me.lblCalcDate_1.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblCalcDate_1.Name = "lblCalcDate_1"
        Me.lblCalcDate_1.Size = New System.Drawing.Size(154, 26)
        Me.lblCalcDate_1.TabIndex = 66
        Me.lblCalcDate_1.Text = "lblCalcDate_1"
        '
        'lblCalcDate_2
        '
        Me.lblCalcDate_2.AutoSize = True
        Me.lblCalcDate_2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCalcDate_2.Location = New System.Drawing.Point(667, 102)
        Me.lblCalcDate_2.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblCalcDate_2.Name = "lblCalcDate_2"
        Me.lblCalcDate_2.Size = New System.Drawing.Size(154, 26)
        Me.lblCalcDate_2.TabIndex = 65
        Me.lblCalcDate_2.Text = "lblCalcDate_2"
        '
        'lblCalcDate_3
        '
        Me.lblCalcDate_3.AutoSize = True
        Me.lblCalcDate_3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCalcDate_3.Location = New System.Drawing.Point(667, 138)
        Me.lblCalcDate_3.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblCalcDate_3.Name = "lblCalcDate_3"
        Me.lblCalcDate_3.Size = New System.Drawing.Size(154, 26)
        Me.lblCalcDate_3.TabIndex = 64
        Me.lblCalcDate_3.Text = "lblCalcDate_3"
        '
        'lblCalcDate_4
        '
        Me.lblCalcDate_4.AutoSize = True
        Me.lblCalcDate_4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCalcDate_4.Location = New System.Drawing.Point(667, 172)
        Me.lblCalcDate_4.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblCalcDate_4.Name = "lblCalcDate_4"
        Me.lblCalcDate_4.Size = New System.Drawing.Size(154, 26)
        Me.lblCalcDate_4.TabIndex = 63
        Me.lblCalcDate_4.Text = "lblCalcDate_4"
        '
        'lblCalcDate_5
        '
        Me.lblCalcDate_5.AutoSize = True
        Me.lblCalcDate_5.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCalcDate_5.Location = New System.Drawing.Point(667, 206)
        Me.lblCalcDate_5.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblCalcDate_5.Name = "lblCalcDate_5"
        Me.lblCalcDate_5.Size = New System.Drawing.Size(154, 26)
        Me.lblCalcDate_5.TabIndex = 62
        Me.lblCalcDate_5.Text = "lblCalcDate_5"
        '
        'btnProductEstChange
        '
        Me.btnProductEstChange.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnProductEstChange.Location = New System.Drawing.Point(61, 39)
        Me.btnProductEstChange.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.btnProductEstChange.Name = "btnProductEstChange"
        Me.btnProductEstChange.Size = New System.Drawing.Size(480, 68)
        Me.btnProductEstChange.TabIndex = 20
        Me.btnProductEstChange.Text = "見積 値入状況、落札価 経時変化"
        Me.btnProductEstChange.UseVisualStyleBackColor = False
        '
        'btnWsEstPriceChange
        '
        Me.btnWsEstPriceChange.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnWsEstPriceChange.Location = New System.Drawing.Point(61, 133)
        Me.btnWsEstPriceChange.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.btnWsEstPriceChange.Name = "btnWsEstPriceChange"
        Me.btnWsEstPriceChange.Size = New System.Drawing.Size(480, 68)
        Me.btnWsEstPriceChange.TabIndex = 21
        Me.btnWsEstPriceChange.Text = "過去の見積結果 確認"
        Me.btnWsEstPriceChange.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(632, 208)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(41, 24)
        Me.Label6.TabIndex = 77
        Me.Label6.Text = "5 : "
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(632, 174)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(41, 24)
        Me.Label5.TabIndex = 76
        Me.Label5.Text = "4 : "
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(632, 139)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(41, 24)
        Me.Label3.TabIndex = 75
        Me.Label3.Text = "3 : "
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(632, 104)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 24)
        Me.Label2.TabIndex = 74
        Me.Label2.Text = "2 : "
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(632, 68)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 24)
        Me.Label1.TabIndex = 73
        Me.Label1.Text = "1 : "
        '
        'lblCalcCode_1
        '
        Me.lblCalcCode_1.AutoSize = True
        Me.lblCalcCode_1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCalcCode_1.Location = New System.Drawing.Point(391, 66)
        Me.lblCalcCode_1.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblCalcCode_1.Name = "lblCalcCode_1"
        Me.lblCalcCode_1.Size = New System.Drawing.Size(159, 26)
        Me.lblCalcCode_1.TabIndex = 77
        Me.lblCalcCode_1.Text = "lblCalcCode_1"
        Me.lblCalcCode_1.Visible = False
        '
        'lblCalcCode_2
        '
        Me.lblCalcCode_2.AutoSize = True
        Me.lblCalcCode_2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCalcCode_2.Location = New System.Drawing.Point(390, 102)
        Me.lblCalcCode_2.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblCalcCode_2.Name = "lblCalcCode_2"
        Me.lblCalcCode_2.Size = New System.Drawing.Size(159, 26)
        Me.lblCalcCode_2.TabIndex = 76
        Me.lblCalcCode_2.Text = "lblCalcCode_2"
        Me.lblCalcCode_2.Visible = False
        '
        'lblCalcCode_3
        '
        Me.lblCalcCode_3.AutoSize = True
        Me.lblCalcCode_3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCalcCode_3.Location = New System.Drawing.Point(390, 138)
        Me.lblCalcCode_3.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblCalcCode_3.Name = "lblCalcCode_3"
        Me.lblCalcCode_3.Size = New System.Drawing.Size(159, 26)
        Me.lblCalcCode_3.TabIndex = 75
        Me.lblCalcCode_3.Text = "lblCalcCode_3"
        Me.lblCalcCode_3.Visible = False
        '
        'lblCalcCode_4
        '
        Me.lblCalcCode_4.AutoSize = True
        Me.lblCalcCode_4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCalcCode_4.Location = New System.Drawing.Point(390, 172)
        Me.lblCalcCode_4.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblCalcCode_4.Name = "lblCalcCode_4"
        Me.lblCalcCode_4.Size = New System.Drawing.Size(159, 26)
        Me.lblCalcCode_4.TabIndex = 74
        Me.lblCalcCode_4.Text = "lblCalcCode_4"
        Me.lblCalcCode_4.Visible = False
        '
        'lblCalcCode_5
        '
        Me.lblCalcCode_5.AutoSize = True
        Me.lblCalcCode_5.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCalcCode_5.Location = New System.Drawing.Point(390, 206)
        Me.lblCalcCode_5.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblCalcCode_5.Name = "lblCalcCode_5"
        Me.lblCalcCode_5.Size = New System.Drawing.Size(159, 26)
        Me.lblCalcCode_5.TabIndex = 73
        Me.lblCalcCode_5.Text = "lblCalcCode_5"
        Me.lblCalcCode_5.Visible = False
        '
        'SearchResult
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(13.0!, 24.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1482, 811)
        Me.Controls.Add(Me.lblCalcCode_1)
        Me.Controls.Add(Me.lblCalcCode_2)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.lblCalcCode_3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.lblCalcCode_4)
        Me.Controls.Add(Me.btnBack)
        Me.Controls.Add(Me.lblCalcCode_5)
        Me.Controls.Add(Me.lblExplanation)
        Me.Controls.Add(Me.btnHelp)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.Name = "SearchResult"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "見積結果 検索表示"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnResultFileOut As System.Windows.Forms.Button
    Friend WithEvents btnResultList As System.Windows.Forms.Button
    Friend WithEvents btnUnitProfit As System.Windows.Forms.Button
    Friend WithEvents btnBack As System.Windows.Forms.Button
    Friend WithEvents lblExplanation As System.Windows.Forms.Label
    Friend WithEvents btnHelp As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblCalcDate As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnProductEstChange As System.Windows.Forms.Button
    Friend WithEvents btnWsEstPriceChange As System.Windows.Forms.Button
    Friend WithEvents lblCalcComment_1 As System.Windows.Forms.Label
    Friend WithEvents lblCalcComment_2 As System.Windows.Forms.Label
    Friend WithEvents lblCalcComment_3 As System.Windows.Forms.Label
    Friend WithEvents lblCalcComment_4 As System.Windows.Forms.Label
    Friend WithEvents lblCalcComment_5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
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
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
