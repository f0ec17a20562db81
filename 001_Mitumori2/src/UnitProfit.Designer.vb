<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UnitProfit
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UnitProfit))
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.btnBack = New System.Windows.Forms.Button()
        Me.lblExplanation = New System.Windows.Forms.Label()
        Me.btnHelp = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtSearchKey = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dgvPrdData = New System.Windows.Forms.DataGridView()
        Me.lblCaution = New System.Windows.Forms.Label()
        Me.rbnUnitProfit = New System.Windows.Forms.RadioButton()
        Me.rbnDiscRatio = New System.Windows.Forms.RadioButton()
        Me.rbnManuComp = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnExcelOut = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.prgCreateFile = New System.Windows.Forms.ProgressBar()
        Me.lblCreateFile = New System.Windows.Forms.Label()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvPrdData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnSearch
        '
        Me.btnSearch.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnSearch.Enabled = False
        Me.btnSearch.Location = New System.Drawing.Point(1129, 112)
        Me.btnSearch.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(221, 50)
        Me.btnSearch.TabIndex = 25
        Me.btnSearch.Text = "検索表示 実行"
        Me.btnSearch.UseVisualStyleBackColor = False
        '
        'btnBack
        '
        Me.btnBack.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnBack.Location = New System.Drawing.Point(1888, 43)
        Me.btnBack.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(243, 70)
        Me.btnBack.TabIndex = 24
        Me.btnBack.Text = "戻る"
        Me.btnBack.UseVisualStyleBackColor = False
        '
        'lblExplanation
        '
        Me.lblExplanation.AutoSize = True
        Me.lblExplanation.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblExplanation.ForeColor = System.Drawing.Color.Blue
        Me.lblExplanation.Location = New System.Drawing.Point(1409, 129)
        Me.lblExplanation.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblExplanation.Name = "lblExplanation"
        Me.lblExplanation.Size = New System.Drawing.Size(247, 38)
        Me.lblExplanation.TabIndex = 23
        Me.lblExplanation.Text = "lblExplanation"
        '
        'btnHelp
        '
        Me.btnHelp.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnHelp.Location = New System.Drawing.Point(1416, 43)
        Me.btnHelp.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(325, 68)
        Me.btnHelp.TabIndex = 22
        Me.btnHelp.Text = "ヘルプ"
        Me.btnHelp.UseVisualStyleBackColor = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(1, 3)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(331, 69)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 21
        Me.PictureBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(329, 143)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(98, 24)
        Me.Label1.TabIndex = 26
        Me.Label1.Text = "検索キー"
        '
        'txtSearchKey
        '
        Me.txtSearchKey.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtSearchKey.Location = New System.Drawing.Point(451, 143)
        Me.txtSearchKey.Name = "txtSearchKey"
        Me.txtSearchKey.Size = New System.Drawing.Size(327, 31)
        Me.txtSearchKey.TabIndex = 27
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(373, 187)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(380, 24)
        Me.Label2.TabIndex = 28
        Me.Label2.Text = "(品名、一般名、販売会社名で検索。)"
        '
        'dgvPrdData
        '
        Me.dgvPrdData.AllowUserToAddRows = False
        Me.dgvPrdData.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvPrdData.Location = New System.Drawing.Point(31, 262)
        Me.dgvPrdData.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.dgvPrdData.Name = "dgvPrdData"
        Me.dgvPrdData.RowTemplate.Height = 21
        Me.dgvPrdData.Size = New System.Drawing.Size(2288, 1079)
        Me.dgvPrdData.TabIndex = 40
        '
        'lblCaution
        '
        Me.lblCaution.AutoSize = True
        Me.lblCaution.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCaution.ForeColor = System.Drawing.Color.Red
        Me.lblCaution.Location = New System.Drawing.Point(214, 218)
        Me.lblCaution.Name = "lblCaution"
        Me.lblCaution.Size = New System.Drawing.Size(118, 24)
        Me.lblCaution.TabIndex = 41
        Me.lblCaution.Text = "lblCaution"
        Me.lblCaution.Visible = False
        '
        'rbnUnitProfit
        '
        Me.rbnUnitProfit.AutoSize = True
        Me.rbnUnitProfit.Checked = True
        Me.rbnUnitProfit.Location = New System.Drawing.Point(44, 32)
        Me.rbnUnitProfit.Name = "rbnUnitProfit"
        Me.rbnUnitProfit.Size = New System.Drawing.Size(231, 28)
        Me.rbnUnitProfit.TabIndex = 42
        Me.rbnUnitProfit.TabStop = True
        Me.rbnUnitProfit.Text = "１錠当たりの利益順"
        Me.rbnUnitProfit.UseVisualStyleBackColor = True
        '
        'rbnDiscRatio
        '
        Me.rbnDiscRatio.AutoSize = True
        Me.rbnDiscRatio.Location = New System.Drawing.Point(44, 62)
        Me.rbnDiscRatio.Name = "rbnDiscRatio"
        Me.rbnDiscRatio.Size = New System.Drawing.Size(155, 28)
        Me.rbnDiscRatio.TabIndex = 43
        Me.rbnDiscRatio.Text = "値引き率順"
        Me.rbnDiscRatio.UseVisualStyleBackColor = True
        '
        'rbnManuComp
        '
        Me.rbnManuComp.AutoSize = True
        Me.rbnManuComp.Location = New System.Drawing.Point(44, 92)
        Me.rbnManuComp.Name = "rbnManuComp"
        Me.rbnManuComp.Size = New System.Drawing.Size(161, 28)
        Me.rbnManuComp.TabIndex = 44
        Me.rbnManuComp.Text = "製造会社順"
        Me.rbnManuComp.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbnManuComp)
        Me.GroupBox1.Controls.Add(Me.rbnUnitProfit)
        Me.GroupBox1.Controls.Add(Me.rbnDiscRatio)
        Me.GroupBox1.Location = New System.Drawing.Point(794, 102)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(308, 130)
        Me.GroupBox1.TabIndex = 45
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "表示ソート順"
        '
        'btnExcelOut
        '
        Me.btnExcelOut.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnExcelOut.Location = New System.Drawing.Point(1129, 185)
        Me.btnExcelOut.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.btnExcelOut.Name = "btnExcelOut"
        Me.btnExcelOut.Size = New System.Drawing.Size(221, 50)
        Me.btnExcelOut.TabIndex = 46
        Me.btnExcelOut.Text = "Excel ファイル出力"
        Me.btnExcelOut.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(39, 1355)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(809, 24)
        Me.Label3.TabIndex = 47
        Me.Label3.Text = "GEフラグ   GE：ジェネリック医薬品、NPC：GE品のある先発医薬品、NP：先発医薬品"
        '
        'prgCreateFile
        '
        Me.prgCreateFile.Location = New System.Drawing.Point(1514, 185)
        Me.prgCreateFile.Name = "prgCreateFile"
        Me.prgCreateFile.Size = New System.Drawing.Size(457, 47)
        Me.prgCreateFile.TabIndex = 48
        Me.prgCreateFile.Visible = False
        '
        'lblCreateFile
        '
        Me.lblCreateFile.AutoSize = True
        Me.lblCreateFile.Location = New System.Drawing.Point(1393, 198)
        Me.lblCreateFile.Name = "lblCreateFile"
        Me.lblCreateFile.Size = New System.Drawing.Size(106, 24)
        Me.lblCreateFile.TabIndex = 49
        Me.lblCreateFile.Text = "書込進行"
        Me.lblCreateFile.Visible = False
        '
        'UnitProfit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(13.0!, 24.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(2331, 1388)
        Me.Controls.Add(Me.lblCreateFile)
        Me.Controls.Add(Me.prgCreateFile)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.btnExcelOut)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.lblCaution)
        Me.Controls.Add(Me.dgvPrdData)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtSearchKey)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnSearch)
        Me.Controls.Add(Me.btnBack)
        Me.Controls.Add(Me.lblExplanation)
        Me.Controls.Add(Me.btnHelp)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "UnitProfit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "単位当たり利益"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvPrdData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents btnBack As System.Windows.Forms.Button
    Friend WithEvents lblExplanation As System.Windows.Forms.Label
    Friend WithEvents btnHelp As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtSearchKey As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dgvPrdData As System.Windows.Forms.DataGridView
    Friend WithEvents lblCaution As System.Windows.Forms.Label
    Friend WithEvents rbnUnitProfit As System.Windows.Forms.RadioButton
    Friend WithEvents rbnDiscRatio As System.Windows.Forms.RadioButton
    Friend WithEvents rbnManuComp As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnExcelOut As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents prgCreateFile As System.Windows.Forms.ProgressBar
    Friend WithEvents lblCreateFile As System.Windows.Forms.Label
End Class
