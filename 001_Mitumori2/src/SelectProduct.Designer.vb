<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SelectProduct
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SelectProduct))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.btnHelp = New System.Windows.Forms.Button()
        Me.lblExplanation = New System.Windows.Forms.Label()
        Me.btnBack = New System.Windows.Forms.Button()
        Me.btnFileCheck = New System.Windows.Forms.Button()
        Me.btnProductEdit = New System.Windows.Forms.Button()
        Me.btnDataLoad = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblFilename_01 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.lblFilename_10 = New System.Windows.Forms.Label()
        Me.lblFilename_09 = New System.Windows.Forms.Label()
        Me.lblFilename_08 = New System.Windows.Forms.Label()
        Me.lblFilename_07 = New System.Windows.Forms.Label()
        Me.lblFilename_06 = New System.Windows.Forms.Label()
        Me.lblFilename_05 = New System.Windows.Forms.Label()
        Me.lblFilename_04 = New System.Windows.Forms.Label()
        Me.lblFilename_03 = New System.Windows.Forms.Label()
        Me.lblFilename_02 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.lblFilename_12 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.lblFilename_11 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.pgbLoad = New System.Windows.Forms.ProgressBar()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.lblFileVol_01 = New System.Windows.Forms.Label()
        Me.lblFileVol_09 = New System.Windows.Forms.Label()
        Me.lblFileVol_08 = New System.Windows.Forms.Label()
        Me.lblFileVol_07 = New System.Windows.Forms.Label()
        Me.lblFileVol_06 = New System.Windows.Forms.Label()
        Me.lblFileVol_05 = New System.Windows.Forms.Label()
        Me.lblFileVol_04 = New System.Windows.Forms.Label()
        Me.lblFileVol_03 = New System.Windows.Forms.Label()
        Me.lblFileVol_02 = New System.Windows.Forms.Label()
        Me.lblFileVol_11 = New System.Windows.Forms.Label()
        Me.lblFileVol_10 = New System.Windows.Forms.Label()
        Me.lblFileVol_12 = New System.Windows.Forms.Label()
        Me.lblFileVol_00 = New System.Windows.Forms.Label()
        Me.lblSelectPrd = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(7, 2)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(331, 69)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'btnHelp
        '
        Me.btnHelp.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnHelp.Location = New System.Drawing.Point(925, 24)
        Me.btnHelp.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(325, 68)
        Me.btnHelp.TabIndex = 1
        Me.btnHelp.Text = "ヘルプ"
        Me.btnHelp.UseVisualStyleBackColor = False
        '
        'lblExplanation
        '
        Me.lblExplanation.AutoSize = True
        Me.lblExplanation.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblExplanation.ForeColor = System.Drawing.Color.Blue
        Me.lblExplanation.Location = New System.Drawing.Point(711, 230)
        Me.lblExplanation.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblExplanation.Name = "lblExplanation"
        Me.lblExplanation.Size = New System.Drawing.Size(247, 38)
        Me.lblExplanation.TabIndex = 2
        Me.lblExplanation.Text = "lblExplanation"
        '
        'btnBack
        '
        Me.btnBack.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnBack.Location = New System.Drawing.Point(1164, 138)
        Me.btnBack.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(243, 70)
        Me.btnBack.TabIndex = 4
        Me.btnBack.Text = "戻る"
        Me.btnBack.UseVisualStyleBackColor = False
        '
        'btnFileCheck
        '
        Me.btnFileCheck.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnFileCheck.Location = New System.Drawing.Point(925, 710)
        Me.btnFileCheck.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.btnFileCheck.Name = "btnFileCheck"
        Me.btnFileCheck.Size = New System.Drawing.Size(390, 68)
        Me.btnFileCheck.TabIndex = 11
        Me.btnFileCheck.Text = "品目特定ファイルの再確認"
        Me.btnFileCheck.UseVisualStyleBackColor = False
        '
        'btnProductEdit
        '
        Me.btnProductEdit.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnProductEdit.Location = New System.Drawing.Point(860, 456)
        Me.btnProductEdit.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.btnProductEdit.Name = "btnProductEdit"
        Me.btnProductEdit.Size = New System.Drawing.Size(390, 68)
        Me.btnProductEdit.TabIndex = 13
        Me.btnProductEdit.Text = "見積品目 個別追加削除"
        Me.btnProductEdit.UseVisualStyleBackColor = False
        '
        'btnDataLoad
        '
        Me.btnDataLoad.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnDataLoad.Location = New System.Drawing.Point(860, 310)
        Me.btnDataLoad.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.btnDataLoad.Name = "btnDataLoad"
        Me.btnDataLoad.Size = New System.Drawing.Size(390, 68)
        Me.btnDataLoad.TabIndex = 14
        Me.btnDataLoad.Text = "品目特定データ読込"
        Me.btnDataLoad.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(108, 182)
        Me.Label1.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(506, 24)
        Me.Label1.TabIndex = 15
        Me.Label1.Text = "以下のファイル(最大12ファイル)を同時に読込みます。"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(108, 242)
        Me.Label5.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(447, 24)
        Me.Label5.TabIndex = 19
        Me.Label5.Text = "見積の依頼品目は、別途追加削除できます。"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(108, 212)
        Me.Label6.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(337, 24)
        Me.Label6.TabIndex = 20
        Me.Label6.Text = "コード類が存在すれば認識します。"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(119, 348)
        Me.Label2.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(54, 26)
        Me.Label2.TabIndex = 21
        Me.Label2.Text = " 1 ："
        '
        'lblFilename_01
        '
        Me.lblFilename_01.AutoSize = True
        Me.lblFilename_01.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblFilename_01.Location = New System.Drawing.Point(195, 348)
        Me.lblFilename_01.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblFilename_01.Name = "lblFilename_01"
        Me.lblFilename_01.Size = New System.Drawing.Size(163, 26)
        Me.lblFilename_01.TabIndex = 22
        Me.lblFilename_01.Text = "lblFilename_01"
        Me.lblFilename_01.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(113, 618)
        Me.Label4.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(59, 26)
        Me.Label4.TabIndex = 23
        Me.Label4.Text = "10 ："
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(119, 558)
        Me.Label7.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(54, 26)
        Me.Label7.TabIndex = 24
        Me.Label7.Text = " 8 ："
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.Location = New System.Drawing.Point(119, 528)
        Me.Label8.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(54, 26)
        Me.Label8.TabIndex = 25
        Me.Label8.Text = " 7 ："
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.Location = New System.Drawing.Point(119, 408)
        Me.Label9.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(54, 26)
        Me.Label9.TabIndex = 26
        Me.Label9.Text = " 3 ："
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.Location = New System.Drawing.Point(119, 438)
        Me.Label10.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(54, 26)
        Me.Label10.TabIndex = 27
        Me.Label10.Text = " 4 ："
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.Location = New System.Drawing.Point(119, 588)
        Me.Label11.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(54, 26)
        Me.Label11.TabIndex = 28
        Me.Label11.Text = " 9 ："
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.Location = New System.Drawing.Point(119, 498)
        Me.Label12.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(54, 26)
        Me.Label12.TabIndex = 29
        Me.Label12.Text = " 6 ："
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.Location = New System.Drawing.Point(119, 468)
        Me.Label13.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(54, 26)
        Me.Label13.TabIndex = 30
        Me.Label13.Text = " 5 ："
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.Location = New System.Drawing.Point(119, 378)
        Me.Label14.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(54, 26)
        Me.Label14.TabIndex = 31
        Me.Label14.Text = " 2 ："
        '
        'lblFilename_10
        '
        Me.lblFilename_10.AutoSize = True
        Me.lblFilename_10.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblFilename_10.Location = New System.Drawing.Point(195, 618)
        Me.lblFilename_10.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblFilename_10.Name = "lblFilename_10"
        Me.lblFilename_10.Size = New System.Drawing.Size(163, 26)
        Me.lblFilename_10.TabIndex = 32
        Me.lblFilename_10.Text = "lblFilename_10"
        Me.lblFilename_10.Visible = False
        '
        'lblFilename_09
        '
        Me.lblFilename_09.AutoSize = True
        Me.lblFilename_09.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblFilename_09.Location = New System.Drawing.Point(195, 588)
        Me.lblFilename_09.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblFilename_09.Name = "lblFilename_09"
        Me.lblFilename_09.Size = New System.Drawing.Size(163, 26)
        Me.lblFilename_09.TabIndex = 33
        Me.lblFilename_09.Text = "lblFilename_09"
        Me.lblFilename_09.Visible = False
        '
        'lblFilename_08
        '
        Me.lblFilename_08.AutoSize = True
        Me.lblFilename_08.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblFilename_08.Location = New System.Drawing.Point(195, 558)
        Me.lblFilename_08.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblFilename_08.Name = "lblFilename_08"
        Me.lblFilename_08.Size = New System.Drawing.Size(163, 26)
        Me.lblFilename_08.TabIndex = 34
        Me.lblFilename_08.Text = "lblFilename_08"
        Me.lblFilename_08.Visible = False
        '
        'lblFilename_07
        '
        Me.lblFilename_07.AutoSize = True
        Me.lblFilename_07.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblFilename_07.Location = New System.Drawing.Point(195, 528)
        Me.lblFilename_07.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblFilename_07.Name = "lblFilename_07"
        Me.lblFilename_07.Size = New System.Drawing.Size(163, 26)
        Me.lblFilename_07.TabIndex = 35
        Me.lblFilename_07.Text = "lblFilename_07"
        Me.lblFilename_07.Visible = False
        '
        'lblFilename_06
        '
        Me.lblFilename_06.AutoSize = True
        Me.lblFilename_06.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblFilename_06.Location = New System.Drawing.Point(195, 498)
        Me.lblFilename_06.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblFilename_06.Name = "lblFilename_06"
        Me.lblFilename_06.Size = New System.Drawing.Size(163, 26)
        Me.lblFilename_06.TabIndex = 36
        Me.lblFilename_06.Text = "lblFilename_06"
        Me.lblFilename_06.Visible = False
        '
        'lblFilename_05
        '
        Me.lblFilename_05.AutoSize = True
        Me.lblFilename_05.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblFilename_05.Location = New System.Drawing.Point(195, 468)
        Me.lblFilename_05.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblFilename_05.Name = "lblFilename_05"
        Me.lblFilename_05.Size = New System.Drawing.Size(163, 26)
        Me.lblFilename_05.TabIndex = 37
        Me.lblFilename_05.Text = "lblFilename_05"
        Me.lblFilename_05.Visible = False
        '
        'lblFilename_04
        '
        Me.lblFilename_04.AutoSize = True
        Me.lblFilename_04.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblFilename_04.Location = New System.Drawing.Point(195, 438)
        Me.lblFilename_04.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblFilename_04.Name = "lblFilename_04"
        Me.lblFilename_04.Size = New System.Drawing.Size(163, 26)
        Me.lblFilename_04.TabIndex = 38
        Me.lblFilename_04.Text = "lblFilename_04"
        Me.lblFilename_04.Visible = False
        '
        'lblFilename_03
        '
        Me.lblFilename_03.AutoSize = True
        Me.lblFilename_03.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblFilename_03.Location = New System.Drawing.Point(195, 408)
        Me.lblFilename_03.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblFilename_03.Name = "lblFilename_03"
        Me.lblFilename_03.Size = New System.Drawing.Size(163, 26)
        Me.lblFilename_03.TabIndex = 39
        Me.lblFilename_03.Text = "lblFilename_03"
        Me.lblFilename_03.Visible = False
        '
        'lblFilename_02
        '
        Me.lblFilename_02.AutoSize = True
        Me.lblFilename_02.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblFilename_02.Location = New System.Drawing.Point(195, 378)
        Me.lblFilename_02.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblFilename_02.Name = "lblFilename_02"
        Me.lblFilename_02.Size = New System.Drawing.Size(163, 26)
        Me.lblFilename_02.TabIndex = 40
        Me.lblFilename_02.Text = "lblFilename_02"
        Me.lblFilename_02.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(72, 310)
        Me.Label3.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(392, 24)
        Me.Label3.TabIndex = 41
        Me.Label3.Text = "読込フォルダ ： C:\Mitumori2\品目特定"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(754, 678)
        Me.Label15.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(712, 27)
        Me.Label15.TabIndex = 42
        Me.Label15.Text = "ファイル拡張子が、 csv、xls、xlsx、txt のファイルを認識します。"
        '
        'lblFilename_12
        '
        Me.lblFilename_12.AutoSize = True
        Me.lblFilename_12.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblFilename_12.Location = New System.Drawing.Point(195, 678)
        Me.lblFilename_12.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblFilename_12.Name = "lblFilename_12"
        Me.lblFilename_12.Size = New System.Drawing.Size(163, 26)
        Me.lblFilename_12.TabIndex = 44
        Me.lblFilename_12.Text = "lblFilename_12"
        Me.lblFilename_12.Visible = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.Location = New System.Drawing.Point(113, 678)
        Me.Label17.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(59, 26)
        Me.Label17.TabIndex = 43
        Me.Label17.Text = "12 ："
        '
        'lblFilename_11
        '
        Me.lblFilename_11.AutoSize = True
        Me.lblFilename_11.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblFilename_11.Location = New System.Drawing.Point(195, 648)
        Me.lblFilename_11.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblFilename_11.Name = "lblFilename_11"
        Me.lblFilename_11.Size = New System.Drawing.Size(163, 26)
        Me.lblFilename_11.TabIndex = 46
        Me.lblFilename_11.Text = "lblFilename_11"
        Me.lblFilename_11.Visible = False
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label19.Location = New System.Drawing.Point(113, 648)
        Me.Label19.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(59, 26)
        Me.Label19.TabIndex = 45
        Me.Label19.Text = "11 ："
        '
        'pgbLoad
        '
        Me.pgbLoad.Location = New System.Drawing.Point(249, 766)
        Me.pgbLoad.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.pgbLoad.Name = "pgbLoad"
        Me.pgbLoad.Size = New System.Drawing.Size(542, 48)
        Me.pgbLoad.TabIndex = 47
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(72, 736)
        Me.Label16.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(221, 24)
        Me.Label16.TabIndex = 48
        Me.Label16.Text = "ファイル読込進行状況"
        '
        'lblFileVol_01
        '
        Me.lblFileVol_01.AutoSize = True
        Me.lblFileVol_01.Location = New System.Drawing.Point(477, 350)
        Me.lblFileVol_01.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblFileVol_01.Name = "lblFileVol_01"
        Me.lblFileVol_01.Size = New System.Drawing.Size(130, 24)
        Me.lblFileVol_01.TabIndex = 49
        Me.lblFileVol_01.Text = "lblFileVol_01"
        Me.lblFileVol_01.Visible = False
        '
        'lblFileVol_09
        '
        Me.lblFileVol_09.AutoSize = True
        Me.lblFileVol_09.Location = New System.Drawing.Point(477, 590)
        Me.lblFileVol_09.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblFileVol_09.Name = "lblFileVol_09"
        Me.lblFileVol_09.Size = New System.Drawing.Size(130, 24)
        Me.lblFileVol_09.TabIndex = 50
        Me.lblFileVol_09.Text = "lblFileVol_09"
        Me.lblFileVol_09.Visible = False
        '
        'lblFileVol_08
        '
        Me.lblFileVol_08.AutoSize = True
        Me.lblFileVol_08.Location = New System.Drawing.Point(477, 560)
        Me.lblFileVol_08.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblFileVol_08.Name = "lblFileVol_08"
        Me.lblFileVol_08.Size = New System.Drawing.Size(130, 24)
        Me.lblFileVol_08.TabIndex = 51
        Me.lblFileVol_08.Text = "lblFileVol_08"
        Me.lblFileVol_08.Visible = False
        '
        'lblFileVol_07
        '
        Me.lblFileVol_07.AutoSize = True
        Me.lblFileVol_07.Location = New System.Drawing.Point(477, 530)
        Me.lblFileVol_07.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblFileVol_07.Name = "lblFileVol_07"
        Me.lblFileVol_07.Size = New System.Drawing.Size(130, 24)
        Me.lblFileVol_07.TabIndex = 52
        Me.lblFileVol_07.Text = "lblFileVol_07"
        Me.lblFileVol_07.Visible = False
        '
        'lblFileVol_06
        '
        Me.lblFileVol_06.AutoSize = True
        Me.lblFileVol_06.Location = New System.Drawing.Point(477, 500)
        Me.lblFileVol_06.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblFileVol_06.Name = "lblFileVol_06"
        Me.lblFileVol_06.Size = New System.Drawing.Size(130, 24)
        Me.lblFileVol_06.TabIndex = 53
        Me.lblFileVol_06.Text = "lblFileVol_06"
        Me.lblFileVol_06.Visible = False
        '
        'lblFileVol_05
        '
        Me.lblFileVol_05.AutoSize = True
        Me.lblFileVol_05.Location = New System.Drawing.Point(477, 470)
        Me.lblFileVol_05.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblFileVol_05.Name = "lblFileVol_05"
        Me.lblFileVol_05.Size = New System.Drawing.Size(130, 24)
        Me.lblFileVol_05.TabIndex = 54
        Me.lblFileVol_05.Text = "lblFileVol_05"
        Me.lblFileVol_05.Visible = False
        '
        'lblFileVol_04
        '
        Me.lblFileVol_04.AutoSize = True
        Me.lblFileVol_04.Location = New System.Drawing.Point(477, 438)
        Me.lblFileVol_04.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblFileVol_04.Name = "lblFileVol_04"
        Me.lblFileVol_04.Size = New System.Drawing.Size(130, 24)
        Me.lblFileVol_04.TabIndex = 55
        Me.lblFileVol_04.Text = "lblFileVol_04"
        Me.lblFileVol_04.Visible = False
        '
        'lblFileVol_03
        '
        Me.lblFileVol_03.AutoSize = True
        Me.lblFileVol_03.Location = New System.Drawing.Point(477, 410)
        Me.lblFileVol_03.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblFileVol_03.Name = "lblFileVol_03"
        Me.lblFileVol_03.Size = New System.Drawing.Size(130, 24)
        Me.lblFileVol_03.TabIndex = 56
        Me.lblFileVol_03.Text = "lblFileVol_03"
        Me.lblFileVol_03.Visible = False
        '
        'lblFileVol_02
        '
        Me.lblFileVol_02.AutoSize = True
        Me.lblFileVol_02.Location = New System.Drawing.Point(477, 380)
        Me.lblFileVol_02.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblFileVol_02.Name = "lblFileVol_02"
        Me.lblFileVol_02.Size = New System.Drawing.Size(130, 24)
        Me.lblFileVol_02.TabIndex = 57
        Me.lblFileVol_02.Text = "lblFileVol_02"
        Me.lblFileVol_02.Visible = False
        '
        'lblFileVol_11
        '
        Me.lblFileVol_11.AutoSize = True
        Me.lblFileVol_11.Location = New System.Drawing.Point(477, 650)
        Me.lblFileVol_11.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblFileVol_11.Name = "lblFileVol_11"
        Me.lblFileVol_11.Size = New System.Drawing.Size(130, 24)
        Me.lblFileVol_11.TabIndex = 58
        Me.lblFileVol_11.Text = "lblFileVol_11"
        Me.lblFileVol_11.Visible = False
        '
        'lblFileVol_10
        '
        Me.lblFileVol_10.AutoSize = True
        Me.lblFileVol_10.Location = New System.Drawing.Point(477, 620)
        Me.lblFileVol_10.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblFileVol_10.Name = "lblFileVol_10"
        Me.lblFileVol_10.Size = New System.Drawing.Size(130, 24)
        Me.lblFileVol_10.TabIndex = 59
        Me.lblFileVol_10.Text = "lblFileVol_10"
        Me.lblFileVol_10.Visible = False
        '
        'lblFileVol_12
        '
        Me.lblFileVol_12.AutoSize = True
        Me.lblFileVol_12.Location = New System.Drawing.Point(477, 680)
        Me.lblFileVol_12.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblFileVol_12.Name = "lblFileVol_12"
        Me.lblFileVol_12.Size = New System.Drawing.Size(130, 24)
        Me.lblFileVol_12.TabIndex = 60
        Me.lblFileVol_12.Text = "lblFileVol_12"
        Me.lblFileVol_12.Visible = False
        '
        'lblFileVol_00
        '
        Me.lblFileVol_00.AutoSize = True
        Me.lblFileVol_00.Location = New System.Drawing.Point(477, 704)
        Me.lblFileVol_00.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblFileVol_00.Name = "lblFileVol_00"
        Me.lblFileVol_00.Size = New System.Drawing.Size(130, 24)
        Me.lblFileVol_00.TabIndex = 61
        Me.lblFileVol_00.Text = "lblFileVol_00"
        Me.lblFileVol_00.Visible = False
        '
        'lblSelectPrd
        '
        Me.lblSelectPrd.AutoSize = True
        Me.lblSelectPrd.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSelectPrd.Location = New System.Drawing.Point(1112, 393)
        Me.lblSelectPrd.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblSelectPrd.Name = "lblSelectPrd"
        Me.lblSelectPrd.Size = New System.Drawing.Size(228, 26)
        Me.lblSelectPrd.TabIndex = 63
        Me.lblSelectPrd.Text = "読込まれていません。"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label18.Location = New System.Drawing.Point(898, 393)
        Me.Label18.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(205, 26)
        Me.Label18.TabIndex = 62
        Me.Label18.Text = "品目特定データ ： "
        '
        'SelectProduct
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(13.0!, 24.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1516, 838)
        Me.Controls.Add(Me.lblSelectPrd)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.lblFileVol_00)
        Me.Controls.Add(Me.lblFileVol_12)
        Me.Controls.Add(Me.lblFileVol_10)
        Me.Controls.Add(Me.lblFileVol_11)
        Me.Controls.Add(Me.lblFileVol_02)
        Me.Controls.Add(Me.lblFileVol_03)
        Me.Controls.Add(Me.lblFileVol_04)
        Me.Controls.Add(Me.lblFileVol_05)
        Me.Controls.Add(Me.lblFileVol_06)
        Me.Controls.Add(Me.lblFileVol_07)
        Me.Controls.Add(Me.lblFileVol_08)
        Me.Controls.Add(Me.lblFileVol_09)
        Me.Controls.Add(Me.lblFileVol_01)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.pgbLoad)
        Me.Controls.Add(Me.lblFilename_11)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.lblFilename_12)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lblFilename_02)
        Me.Controls.Add(Me.lblFilename_03)
        Me.Controls.Add(Me.lblFilename_04)
        Me.Controls.Add(Me.lblFilename_05)
        Me.Controls.Add(Me.lblFilename_06)
        Me.Controls.Add(Me.lblFilename_07)
        Me.Controls.Add(Me.lblFilename_08)
        Me.Controls.Add(Me.lblFilename_09)
        Me.Controls.Add(Me.lblFilename_10)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lblFilename_01)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnDataLoad)
        Me.Controls.Add(Me.btnProductEdit)
        Me.Controls.Add(Me.btnFileCheck)
        Me.Controls.Add(Me.btnBack)
        Me.Controls.Add(Me.lblExplanation)
        Me.Controls.Add(Me.btnHelp)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.Name = "SelectProduct"
        Me.Text = "見積品目特定"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents btnHelp As System.Windows.Forms.Button
    Friend WithEvents lblExplanation As System.Windows.Forms.Label
    Friend WithEvents btnBack As System.Windows.Forms.Button
    Friend WithEvents btnFileCheck As System.Windows.Forms.Button
    Friend WithEvents btnProductEdit As System.Windows.Forms.Button
    Friend WithEvents btnDataLoad As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblFilename_01 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents lblFilename_10 As System.Windows.Forms.Label
    Friend WithEvents lblFilename_09 As System.Windows.Forms.Label
    Friend WithEvents lblFilename_08 As System.Windows.Forms.Label
    Friend WithEvents lblFilename_07 As System.Windows.Forms.Label
    Friend WithEvents lblFilename_06 As System.Windows.Forms.Label
    Friend WithEvents lblFilename_05 As System.Windows.Forms.Label
    Friend WithEvents lblFilename_04 As System.Windows.Forms.Label
    Friend WithEvents lblFilename_03 As System.Windows.Forms.Label
    Friend WithEvents lblFilename_02 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents lblFilename_12 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents lblFilename_11 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents pgbLoad As System.Windows.Forms.ProgressBar
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents lblFileVol_01 As System.Windows.Forms.Label
    Friend WithEvents lblFileVol_09 As System.Windows.Forms.Label
    Friend WithEvents lblFileVol_08 As System.Windows.Forms.Label
    Friend WithEvents lblFileVol_07 As System.Windows.Forms.Label
    Friend WithEvents lblFileVol_06 As System.Windows.Forms.Label
    Friend WithEvents lblFileVol_05 As System.Windows.Forms.Label
    Friend WithEvents lblFileVol_04 As System.Windows.Forms.Label
    Friend WithEvents lblFileVol_03 As System.Windows.Forms.Label
    Friend WithEvents lblFileVol_02 As System.Windows.Forms.Label
    Friend WithEvents lblFileVol_11 As System.Windows.Forms.Label
    Friend WithEvents lblFileVol_10 As System.Windows.Forms.Label
    Friend WithEvents lblFileVol_12 As System.Windows.Forms.Label
    Friend WithEvents lblFileVol_00 As System.Windows.Forms.Label
    Friend WithEvents lblSelectPrd As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
End Class
