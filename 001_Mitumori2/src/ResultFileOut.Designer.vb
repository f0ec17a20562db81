<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ResultFileOut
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

    'メモ: 次のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ResultFileOut))
        Me.btnBack = New System.Windows.Forms.Button()
        Me.lblExplanation = New System.Windows.Forms.Label()
        Me.btnHelp = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.lblWSName_10 = New System.Windows.Forms.Label()
        Me.lblWSName_09 = New System.Windows.Forms.Label()
        Me.lblWSName_08 = New System.Windows.Forms.Label()
        Me.lblWSName_07 = New System.Windows.Forms.Label()
        Me.lblWSName_02 = New System.Windows.Forms.Label()
        Me.lblWSName_06 = New System.Windows.Forms.Label()
        Me.lblWSName_03 = New System.Windows.Forms.Label()
        Me.lblWSName_05 = New System.Windows.Forms.Label()
        Me.lblWSName_04 = New System.Windows.Forms.Label()
        Me.lblWSName_01 = New System.Windows.Forms.Label()
        Me.lblCode_WS10 = New System.Windows.Forms.Label()
        Me.lblCode_WS09 = New System.Windows.Forms.Label()
        Me.lblCode_WS08 = New System.Windows.Forms.Label()
        Me.lblCode_WS07 = New System.Windows.Forms.Label()
        Me.lblCode_WS06 = New System.Windows.Forms.Label()
        Me.lblCode_WS05 = New System.Windows.Forms.Label()
        Me.lblCode_WS04 = New System.Windows.Forms.Label()
        Me.lblCode_WS03 = New System.Windows.Forms.Label()
        Me.lblCode_WS02 = New System.Windows.Forms.Label()
        Me.lblCode_WS01 = New System.Windows.Forms.Label()
        Me.lblCalcDate = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblEstResultProduct = New System.Windows.Forms.Label()
        Me.lblEstResultList = New System.Windows.Forms.Label()
        Me.btnCreateFile1 = New System.Windows.Forms.Button()
        Me.lblCaution = New System.Windows.Forms.Label()
        Me.lblGuide = New System.Windows.Forms.Label()
        Me.btnCreateFile2 = New System.Windows.Forms.Button()
        Me.pgbCreate = New System.Windows.Forms.ProgressBar()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnCreateFile3 = New System.Windows.Forms.Button()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnBack
        '
        Me.btnBack.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnBack.Location = New System.Drawing.Point(1178, 101)
        Me.btnBack.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(243, 70)
        Me.btnBack.TabIndex = 23
        Me.btnBack.Text = "戻る"
        Me.btnBack.UseVisualStyleBackColor = False
        '
        'lblExplanation
        '
        Me.lblExplanation.AutoSize = True
        Me.lblExplanation.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblExplanation.ForeColor = System.Drawing.Color.Blue
        Me.lblExplanation.Location = New System.Drawing.Point(491, 183)
        Me.lblExplanation.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblExplanation.Name = "lblExplanation"
        Me.lblExplanation.Size = New System.Drawing.Size(247, 38)
        Me.lblExplanation.TabIndex = 22
        Me.lblExplanation.Text = "lblExplanation"
        '
        'btnHelp
        '
        Me.btnHelp.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnHelp.Location = New System.Drawing.Point(921, 20)
        Me.btnHelp.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(325, 68)
        Me.btnHelp.TabIndex = 21
        Me.btnHelp.Text = "ヘルプ"
        Me.btnHelp.UseVisualStyleBackColor = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(2, -2)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(331, 69)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 20
        Me.PictureBox1.TabStop = False
        '
        'lblWSName_10
        '
        Me.lblWSName_10.AutoSize = True
        Me.lblWSName_10.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblWSName_10.Location = New System.Drawing.Point(142, 721)
        Me.lblWSName_10.Name = "lblWSName_10"
        Me.lblWSName_10.Size = New System.Drawing.Size(173, 27)
        Me.lblWSName_10.TabIndex = 67
        Me.lblWSName_10.Text = "lblWSName_10"
        '
        'lblWSName_09
        '
        Me.lblWSName_09.AutoSize = True
        Me.lblWSName_09.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblWSName_09.Location = New System.Drawing.Point(142, 681)
        Me.lblWSName_09.Name = "lblWSName_09"
        Me.lblWSName_09.Size = New System.Drawing.Size(173, 27)
        Me.lblWSName_09.TabIndex = 66
        Me.lblWSName_09.Text = "lblWSName_09"
        '
        'lblWSName_08
        '
        Me.lblWSName_08.AutoSize = True
        Me.lblWSName_08.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblWSName_08.Location = New System.Drawing.Point(142, 641)
        Me.lblWSName_08.Name = "lblWSName_08"
        Me.lblWSName_08.Size = New System.Drawing.Size(173, 27)
        Me.lblWSName_08.TabIndex = 65
        Me.lblWSName_08.Text = "lblWSName_08"
        '
        'lblWSName_07
        '
        Me.lblWSName_07.AutoSize = True
        Me.lblWSName_07.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblWSName_07.Location = New System.Drawing.Point(142, 601)
        Me.lblWSName_07.Name = "lblWSName_07"
        Me.lblWSName_07.Size = New System.Drawing.Size(173, 27)
        Me.lblWSName_07.TabIndex = 64
        Me.lblWSName_07.Text = "lblWSName_07"
        '
        'lblWSName_02
        '
        Me.lblWSName_02.AutoSize = True
        Me.lblWSName_02.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblWSName_02.Location = New System.Drawing.Point(142, 401)
        Me.lblWSName_02.Name = "lblWSName_02"
        Me.lblWSName_02.Size = New System.Drawing.Size(173, 27)
        Me.lblWSName_02.TabIndex = 63
        Me.lblWSName_02.Text = "lblWSName_02"
        '
        'lblWSName_06
        '
        Me.lblWSName_06.AutoSize = True
        Me.lblWSName_06.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblWSName_06.Location = New System.Drawing.Point(142, 561)
        Me.lblWSName_06.Name = "lblWSName_06"
        Me.lblWSName_06.Size = New System.Drawing.Size(173, 27)
        Me.lblWSName_06.TabIndex = 62
        Me.lblWSName_06.Text = "lblWSName_06"
        '
        'lblWSName_03
        '
        Me.lblWSName_03.AutoSize = True
        Me.lblWSName_03.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblWSName_03.Location = New System.Drawing.Point(142, 441)
        Me.lblWSName_03.Name = "lblWSName_03"
        Me.lblWSName_03.Size = New System.Drawing.Size(173, 27)
        Me.lblWSName_03.TabIndex = 61
        Me.lblWSName_03.Text = "lblWSName_03"
        '
        'lblWSName_05
        '
        Me.lblWSName_05.AutoSize = True
        Me.lblWSName_05.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblWSName_05.Location = New System.Drawing.Point(142, 521)
        Me.lblWSName_05.Name = "lblWSName_05"
        Me.lblWSName_05.Size = New System.Drawing.Size(173, 27)
        Me.lblWSName_05.TabIndex = 60
        Me.lblWSName_05.Text = "lblWSName_05"
        '
        'lblWSName_04
        '
        Me.lblWSName_04.AutoSize = True
        Me.lblWSName_04.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblWSName_04.Location = New System.Drawing.Point(142, 481)
        Me.lblWSName_04.Name = "lblWSName_04"
        Me.lblWSName_04.Size = New System.Drawing.Size(173, 27)
        Me.lblWSName_04.TabIndex = 59
        Me.lblWSName_04.Text = "lblWSName_04"
        '
        'lblWSName_01
        '
        Me.lblWSName_01.AutoSize = True
        Me.lblWSName_01.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblWSName_01.Location = New System.Drawing.Point(142, 361)
        Me.lblWSName_01.Name = "lblWSName_01"
        Me.lblWSName_01.Size = New System.Drawing.Size(173, 27)
        Me.lblWSName_01.TabIndex = 58
        Me.lblWSName_01.Text = "lblWSName_01"
        '
        'lblCode_WS10
        '
        Me.lblCode_WS10.AutoSize = True
        Me.lblCode_WS10.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCode_WS10.Location = New System.Drawing.Point(80, 721)
        Me.lblCode_WS10.Name = "lblCode_WS10"
        Me.lblCode_WS10.Size = New System.Drawing.Size(168, 27)
        Me.lblCode_WS10.TabIndex = 77
        Me.lblCode_WS10.Text = "lblCode_WS10"
        Me.lblCode_WS10.Visible = False
        '
        'lblCode_WS09
        '
        Me.lblCode_WS09.AutoSize = True
        Me.lblCode_WS09.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCode_WS09.Location = New System.Drawing.Point(80, 681)
        Me.lblCode_WS09.Name = "lblCode_WS09"
        Me.lblCode_WS09.Size = New System.Drawing.Size(168, 27)
        Me.lblCode_WS09.TabIndex = 76
        Me.lblCode_WS09.Text = "lblCode_WS09"
        Me.lblCode_WS09.Visible = False
        '
        'lblCode_WS08
        '
        Me.lblCode_WS08.AutoSize = True
        Me.lblCode_WS08.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCode_WS08.Location = New System.Drawing.Point(80, 641)
        Me.lblCode_WS08.Name = "lblCode_WS08"
        Me.lblCode_WS08.Size = New System.Drawing.Size(168, 27)
        Me.lblCode_WS08.TabIndex = 75
        Me.lblCode_WS08.Text = "lblCode_WS08"
        Me.lblCode_WS08.Visible = False
        '
        'lblCode_WS07
        '
        Me.lblCode_WS07.AutoSize = True
        Me.lblCode_WS07.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCode_WS07.Location = New System.Drawing.Point(80, 601)
        Me.lblCode_WS07.Name = "lblCode_WS07"
        Me.lblCode_WS07.Size = New System.Drawing.Size(168, 27)
        Me.lblCode_WS07.TabIndex = 74
        Me.lblCode_WS07.Text = "lblCode_WS07"
        Me.lblCode_WS07.Visible = False
        '
        'lblCode_WS06
        '
        Me.lblCode_WS06.AutoSize = True
        Me.lblCode_WS06.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCode_WS06.Location = New System.Drawing.Point(80, 561)
        Me.lblCode_WS06.Name = "lblCode_WS06"
        Me.lblCode_WS06.Size = New System.Drawing.Size(168, 27)
        Me.lblCode_WS06.TabIndex = 73
        Me.lblCode_WS06.Text = "lblCode_WS06"
        Me.lblCode_WS06.Visible = False
        '
        'lblCode_WS05
        '
        Me.lblCode_WS05.AutoSize = True
        Me.lblCode_WS05.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCode_WS05.Location = New System.Drawing.Point(80, 521)
        Me.lblCode_WS05.Name = "lblCode_WS05"
        Me.lblCode_WS05.Size = New System.Drawing.Size(168, 27)
        Me.lblCode_WS05.TabIndex = 72
        Me.lblCode_WS05.Text = "lblCode_WS05"
        Me.lblCode_WS05.Visible = False
        '
        'lblCode_WS04
        '
        Me.lblCode_WS04.AutoSize = True
        Me.lblCode_WS04.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCode_WS04.Location = New System.Drawing.Point(80, 481)
        Me.lblCode_WS04.Name = "lblCode_WS04"
        Me.lblCode_WS04.Size = New System.Drawing.Size(168, 27)
        Me.lblCode_WS04.TabIndex = 71
        Me.lblCode_WS04.Text = "lblCode_WS04"
        Me.lblCode_WS04.Visible = False
        '
        'lblCode_WS03
        '
        Me.lblCode_WS03.AutoSize = True
        Me.lblCode_WS03.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCode_WS03.Location = New System.Drawing.Point(80, 441)
        Me.lblCode_WS03.Name = "lblCode_WS03"
        Me.lblCode_WS03.Size = New System.Drawing.Size(168, 27)
        Me.lblCode_WS03.TabIndex = 70
        Me.lblCode_WS03.Text = "lblCode_WS03"
        Me.lblCode_WS03.Visible = False
        '
        'lblCode_WS02
        '
        Me.lblCode_WS02.AutoSize = True
        Me.lblCode_WS02.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCode_WS02.Location = New System.Drawing.Point(80, 401)
        Me.lblCode_WS02.Name = "lblCode_WS02"
        Me.lblCode_WS02.Size = New System.Drawing.Size(168, 27)
        Me.lblCode_WS02.TabIndex = 69
        Me.lblCode_WS02.Text = "lblCode_WS02"
        Me.lblCode_WS02.Visible = False
        '
        'lblCode_WS01
        '
        Me.lblCode_WS01.AutoSize = True
        Me.lblCode_WS01.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCode_WS01.Location = New System.Drawing.Point(80, 361)
        Me.lblCode_WS01.Name = "lblCode_WS01"
        Me.lblCode_WS01.Size = New System.Drawing.Size(168, 27)
        Me.lblCode_WS01.TabIndex = 68
        Me.lblCode_WS01.Text = "lblCode_WS01"
        Me.lblCode_WS01.Visible = False
        '
        'lblCalcDate
        '
        Me.lblCalcDate.AutoSize = True
        Me.lblCalcDate.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCalcDate.Location = New System.Drawing.Point(1173, 248)
        Me.lblCalcDate.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblCalcDate.Name = "lblCalcDate"
        Me.lblCalcDate.Size = New System.Drawing.Size(204, 26)
        Me.lblCalcDate.TabIndex = 79
        Me.lblCalcDate.Text = "集計していません。"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(989, 250)
        Me.Label7.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(171, 26)
        Me.Label7.TabIndex = 78
        Me.Label7.Text = "集計実施日 ： "
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(93, 314)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(345, 33)
        Me.Label1.TabIndex = 80
        Me.Label1.Text = "卸向け 落札品目ファイル"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(694, 314)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(246, 33)
        Me.Label2.TabIndex = 81
        Me.Label2.Text = "本部向け ファイル"
        '
        'lblEstResultProduct
        '
        Me.lblEstResultProduct.AutoSize = True
        Me.lblEstResultProduct.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblEstResultProduct.Location = New System.Drawing.Point(740, 401)
        Me.lblEstResultProduct.Name = "lblEstResultProduct"
        Me.lblEstResultProduct.Size = New System.Drawing.Size(235, 27)
        Me.lblEstResultProduct.TabIndex = 83
        Me.lblEstResultProduct.Text = "lblEstResultProduct"
        '
        'lblEstResultList
        '
        Me.lblEstResultList.AutoSize = True
        Me.lblEstResultList.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblEstResultList.Location = New System.Drawing.Point(740, 361)
        Me.lblEstResultList.Name = "lblEstResultList"
        Me.lblEstResultList.Size = New System.Drawing.Size(187, 27)
        Me.lblEstResultList.TabIndex = 82
        Me.lblEstResultList.Text = "lblEstResultList"
        '
        'btnCreateFile1
        '
        Me.btnCreateFile1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnCreateFile1.Location = New System.Drawing.Point(755, 631)
        Me.btnCreateFile1.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.btnCreateFile1.Name = "btnCreateFile1"
        Me.btnCreateFile1.Size = New System.Drawing.Size(390, 70)
        Me.btnCreateFile1.TabIndex = 84
        Me.btnCreateFile1.Text = "本部向け 集計結果ファイル 作成"
        Me.btnCreateFile1.UseVisualStyleBackColor = False
        '
        'lblCaution
        '
        Me.lblCaution.AutoSize = True
        Me.lblCaution.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCaution.ForeColor = System.Drawing.Color.Red
        Me.lblCaution.Location = New System.Drawing.Point(742, 500)
        Me.lblCaution.Name = "lblCaution"
        Me.lblCaution.Size = New System.Drawing.Size(157, 33)
        Me.lblCaution.TabIndex = 85
        Me.lblCaution.Text = "lblCaution"
        '
        'lblGuide
        '
        Me.lblGuide.AutoSize = True
        Me.lblGuide.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblGuide.Location = New System.Drawing.Point(750, 466)
        Me.lblGuide.Name = "lblGuide"
        Me.lblGuide.Size = New System.Drawing.Size(102, 27)
        Me.lblGuide.TabIndex = 86
        Me.lblGuide.Text = "lblGuide"
        '
        'btnCreateFile2
        '
        Me.btnCreateFile2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnCreateFile2.Location = New System.Drawing.Point(755, 549)
        Me.btnCreateFile2.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.btnCreateFile2.Name = "btnCreateFile2"
        Me.btnCreateFile2.Size = New System.Drawing.Size(390, 70)
        Me.btnCreateFile2.TabIndex = 87
        Me.btnCreateFile2.Text = "卸向け 落札品目ファイル 作成"
        Me.btnCreateFile2.UseVisualStyleBackColor = False
        '
        'pgbCreate
        '
        Me.pgbCreate.Location = New System.Drawing.Point(814, 822)
        Me.pgbCreate.Name = "pgbCreate"
        Me.pgbCreate.Size = New System.Drawing.Size(648, 44)
        Me.pgbCreate.TabIndex = 88
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(690, 822)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(106, 24)
        Me.Label3.TabIndex = 89
        Me.Label3.Text = "作成状況"
        '
        'btnCreateFile3
        '
        Me.btnCreateFile3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnCreateFile3.Location = New System.Drawing.Point(755, 713)
        Me.btnCreateFile3.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.btnCreateFile3.Name = "btnCreateFile3"
        Me.btnCreateFile3.Size = New System.Drawing.Size(390, 70)
        Me.btnCreateFile3.TabIndex = 90
        Me.btnCreateFile3.Text = "本部向け 落札品目ファイル 作成"
        Me.btnCreateFile3.UseVisualStyleBackColor = False
        '
        'ResultFileOut
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(13.0!, 24.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1657, 904)
        Me.Controls.Add(Me.btnCreateFile3)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.pgbCreate)
        Me.Controls.Add(Me.btnCreateFile2)
        Me.Controls.Add(Me.lblGuide)
        Me.Controls.Add(Me.lblCaution)
        Me.Controls.Add(Me.btnCreateFile1)
        Me.Controls.Add(Me.lblEstResultProduct)
        Me.Controls.Add(Me.lblEstResultList)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblCalcDate)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.lblWSName_10)
        Me.Controls.Add(Me.lblWSName_09)
        Me.Controls.Add(Me.lblWSName_08)
        Me.Controls.Add(Me.lblWSName_07)
        Me.Controls.Add(Me.lblWSName_02)
        Me.Controls.Add(Me.lblWSName_06)
        Me.Controls.Add(Me.lblWSName_03)
        Me.Controls.Add(Me.lblWSName_05)
        Me.Controls.Add(Me.lblWSName_04)
        Me.Controls.Add(Me.lblWSName_01)
        Me.Controls.Add(Me.lblCode_WS10)
        Me.Controls.Add(Me.lblCode_WS09)
        Me.Controls.Add(Me.lblCode_WS08)
        Me.Controls.Add(Me.lblCode_WS07)
        Me.Controls.Add(Me.lblCode_WS06)
        Me.Controls.Add(Me.lblCode_WS05)
        Me.Controls.Add(Me.lblCode_WS04)
        Me.Controls.Add(Me.lblCode_WS03)
        Me.Controls.Add(Me.lblCode_WS02)
        Me.Controls.Add(Me.lblCode_WS01)
        Me.Controls.Add(Me.btnBack)
        Me.Controls.Add(Me.lblExplanation)
        Me.Controls.Add(Me.btnHelp)
        Me.Controls.Add(Me.PictureBox1)
        Me.Name = "ResultFileOut"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "見積結果 Excel出力"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnBack As System.Windows.Forms.Button
    Friend WithEvents lblExplanation As System.Windows.Forms.Label
    Friend WithEvents btnHelp As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblWSName_10 As System.Windows.Forms.Label
    Friend WithEvents lblWSName_09 As System.Windows.Forms.Label
    Friend WithEvents lblWSName_08 As System.Windows.Forms.Label
    Friend WithEvents lblWSName_07 As System.Windows.Forms.Label
    Friend WithEvents lblWSName_02 As System.Windows.Forms.Label
    Friend WithEvents lblWSName_06 As System.Windows.Forms.Label
    Friend WithEvents lblWSName_03 As System.Windows.Forms.Label
    Friend WithEvents lblWSName_05 As System.Windows.Forms.Label
    Friend WithEvents lblWSName_04 As System.Windows.Forms.Label
    Friend WithEvents lblWSName_01 As System.Windows.Forms.Label
    Friend WithEvents lblCode_WS10 As System.Windows.Forms.Label
    Friend WithEvents lblCode_WS09 As System.Windows.Forms.Label
    Friend WithEvents lblCode_WS08 As System.Windows.Forms.Label
    Friend WithEvents lblCode_WS07 As System.Windows.Forms.Label
    Friend WithEvents lblCode_WS06 As System.Windows.Forms.Label
    Friend WithEvents lblCode_WS05 As System.Windows.Forms.Label
    Friend WithEvents lblCode_WS04 As System.Windows.Forms.Label
    Friend WithEvents lblCode_WS03 As System.Windows.Forms.Label
    Friend WithEvents lblCode_WS02 As System.Windows.Forms.Label
    Friend WithEvents lblCode_WS01 As System.Windows.Forms.Label
    Friend WithEvents lblCalcDate As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblEstResultProduct As System.Windows.Forms.Label
    Friend WithEvents lblEstResultList As System.Windows.Forms.Label
    Friend WithEvents btnCreateFile1 As System.Windows.Forms.Button
    Friend WithEvents lblCaution As System.Windows.Forms.Label
    Friend WithEvents lblGuide As System.Windows.Forms.Label
    Friend WithEvents btnCreateFile2 As System.Windows.Forms.Button
    Friend WithEvents pgbCreate As System.Windows.Forms.ProgressBar
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnCreateFile3 As System.Windows.Forms.Button
End Class
