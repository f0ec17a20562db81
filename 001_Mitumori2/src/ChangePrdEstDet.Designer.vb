<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ChangePrdEstDet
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ChangePrdEstDet))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.lblHitCaution = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dgvData = New System.Windows.Forms.DataGridView()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtProduct = New System.Windows.Forms.TextBox()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.btnBack = New System.Windows.Forms.Button()
        Me.lblExplanation = New System.Windows.Forms.Label()
        Me.btnHelp = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rbnCompaund = New System.Windows.Forms.RadioButton()
        Me.rbnName = New System.Windows.Forms.RadioButton()
        Me.rbnDisCom = New System.Windows.Forms.RadioButton()
        Me.btnExcelOut = New System.Windows.Forms.Button()
        Me.pgbCreate = New System.Windows.Forms.ProgressBar()
        Me.lblProgress = New System.Windows.Forms.Label()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(1, -2)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(331, 69)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 28
        Me.PictureBox1.TabStop = False
        '
        'lblHitCaution
        '
        Me.lblHitCaution.AutoSize = True
        Me.lblHitCaution.ForeColor = System.Drawing.Color.Red
        Me.lblHitCaution.Location = New System.Drawing.Point(856, 279)
        Me.lblHitCaution.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblHitCaution.Name = "lblHitCaution"
        Me.lblHitCaution.Size = New System.Drawing.Size(136, 24)
        Me.lblHitCaution.TabIndex = 58
        Me.lblHitCaution.Text = "lblHitCaution"
        Me.lblHitCaution.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(1261, 279)
        Me.Label4.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(697, 24)
        Me.Label4.TabIndex = 57
        Me.Label4.Text = "スペースを入れて検索するとAndで検索します。(２つのキーワードまで可能)"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(1261, 247)
        Me.Label5.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(491, 24)
        Me.Label5.TabIndex = 56
        Me.Label5.Text = "何も入れなくて検索ボタンを押すと、全品が出ます。"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(1261, 213)
        Me.Label2.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(596, 24)
        Me.Label2.TabIndex = 55
        Me.Label2.Text = "あいまい検索です。(品名、一般名、販社の一部でヒットします)"
        '
        'dgvData
        '
        Me.dgvData.AllowUserToAddRows = False
        Me.dgvData.AllowUserToDeleteRows = False
        Me.dgvData.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvData.Location = New System.Drawing.Point(39, 309)
        Me.dgvData.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.dgvData.Name = "dgvData"
        Me.dgvData.RowTemplate.Height = 21
        Me.dgvData.Size = New System.Drawing.Size(2362, 894)
        Me.dgvData.TabIndex = 53
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(111, 171)
        Me.Label1.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(285, 24)
        Me.Label1.TabIndex = 52
        Me.Label1.Text = "品目、一般名、販社で 検索"
        '
        'txtProduct
        '
        Me.txtProduct.ImeMode = System.Windows.Forms.ImeMode.Katakana
        Me.txtProduct.Location = New System.Drawing.Point(267, 201)
        Me.txtProduct.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.txtProduct.Name = "txtProduct"
        Me.txtProduct.Size = New System.Drawing.Size(346, 31)
        Me.txtProduct.TabIndex = 47
        '
        'btnSearch
        '
        Me.btnSearch.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnSearch.Location = New System.Drawing.Point(705, 135)
        Me.btnSearch.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(347, 60)
        Me.btnSearch.TabIndex = 51
        Me.btnSearch.Text = "検索 実行"
        Me.btnSearch.UseVisualStyleBackColor = False
        '
        'btnBack
        '
        Me.btnBack.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnBack.Location = New System.Drawing.Point(1983, 167)
        Me.btnBack.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(243, 70)
        Me.btnBack.TabIndex = 50
        Me.btnBack.Text = "戻る"
        Me.btnBack.UseVisualStyleBackColor = False
        '
        'lblExplanation
        '
        Me.lblExplanation.AutoSize = True
        Me.lblExplanation.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblExplanation.ForeColor = System.Drawing.Color.Blue
        Me.lblExplanation.Location = New System.Drawing.Point(1103, 141)
        Me.lblExplanation.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblExplanation.Name = "lblExplanation"
        Me.lblExplanation.Size = New System.Drawing.Size(247, 38)
        Me.lblExplanation.TabIndex = 49
        Me.lblExplanation.Text = "lblExplanation"
        '
        'btnHelp
        '
        Me.btnHelp.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnHelp.Location = New System.Drawing.Point(1900, 39)
        Me.btnHelp.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(325, 68)
        Me.btnHelp.TabIndex = 48
        Me.btnHelp.Text = "ヘルプ"
        Me.btnHelp.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbnCompaund)
        Me.GroupBox1.Controls.Add(Me.rbnName)
        Me.GroupBox1.Controls.Add(Me.rbnDisCom)
        Me.GroupBox1.Location = New System.Drawing.Point(120, 232)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(502, 57)
        Me.GroupBox1.TabIndex = 59
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "ソート順"
        '
        'rbnCompaund
        '
        Me.rbnCompaund.AutoSize = True
        Me.rbnCompaund.Location = New System.Drawing.Point(352, 18)
        Me.rbnCompaund.Name = "rbnCompaund"
        Me.rbnCompaund.Size = New System.Drawing.Size(113, 28)
        Me.rbnCompaund.TabIndex = 62
        Me.rbnCompaund.Text = "一般名"
        Me.rbnCompaund.UseVisualStyleBackColor = True
        '
        'rbnName
        '
        Me.rbnName.AutoSize = True
        Me.rbnName.Checked = True
        Me.rbnName.Location = New System.Drawing.Point(123, 18)
        Me.rbnName.Name = "rbnName"
        Me.rbnName.Size = New System.Drawing.Size(89, 28)
        Me.rbnName.TabIndex = 60
        Me.rbnName.TabStop = True
        Me.rbnName.Text = "品名"
        Me.rbnName.UseVisualStyleBackColor = True
        '
        'rbnDisCom
        '
        Me.rbnDisCom.AutoSize = True
        Me.rbnDisCom.Location = New System.Drawing.Point(241, 18)
        Me.rbnDisCom.Name = "rbnDisCom"
        Me.rbnDisCom.Size = New System.Drawing.Size(89, 28)
        Me.rbnDisCom.TabIndex = 61
        Me.rbnDisCom.Text = "販社"
        Me.rbnDisCom.UseVisualStyleBackColor = True
        '
        'btnExcelOut
        '
        Me.btnExcelOut.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnExcelOut.Enabled = False
        Me.btnExcelOut.Location = New System.Drawing.Point(705, 212)
        Me.btnExcelOut.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.btnExcelOut.Name = "btnExcelOut"
        Me.btnExcelOut.Size = New System.Drawing.Size(347, 60)
        Me.btnExcelOut.TabIndex = 60
        Me.btnExcelOut.Text = "Excel 出力"
        Me.btnExcelOut.UseVisualStyleBackColor = False
        '
        'pgbCreate
        '
        Me.pgbCreate.Location = New System.Drawing.Point(1137, 141)
        Me.pgbCreate.Name = "pgbCreate"
        Me.pgbCreate.Size = New System.Drawing.Size(520, 45)
        Me.pgbCreate.TabIndex = 61
        Me.pgbCreate.Visible = False
        '
        'lblProgress
        '
        Me.lblProgress.AutoSize = True
        Me.lblProgress.Location = New System.Drawing.Point(1120, 103)
        Me.lblProgress.Name = "lblProgress"
        Me.lblProgress.Size = New System.Drawing.Size(120, 24)
        Me.lblProgress.TabIndex = 62
        Me.lblProgress.Text = "lblProgress"
        Me.lblProgress.Visible = False
        '
        'ChangePrdEstDet
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(13.0!, 24.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(2441, 1240)
        Me.Controls.Add(Me.lblProgress)
        Me.Controls.Add(Me.pgbCreate)
        Me.Controls.Add(Me.btnExcelOut)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.lblHitCaution)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.dgvData)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtProduct)
        Me.Controls.Add(Me.btnSearch)
        Me.Controls.Add(Me.btnBack)
        Me.Controls.Add(Me.lblExplanation)
        Me.Controls.Add(Me.btnHelp)
        Me.Controls.Add(Me.PictureBox1)
        Me.Name = "ChangePrdEstDet"
        Me.Text = "保管落札状況 データ表示"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblHitCaution As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dgvData As System.Windows.Forms.DataGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtProduct As System.Windows.Forms.TextBox
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents btnBack As System.Windows.Forms.Button
    Friend WithEvents lblExplanation As System.Windows.Forms.Label
    Friend WithEvents btnHelp As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbnCompaund As System.Windows.Forms.RadioButton
    Friend WithEvents rbnName As System.Windows.Forms.RadioButton
    Friend WithEvents rbnDisCom As System.Windows.Forms.RadioButton
    Friend WithEvents btnExcelOut As System.Windows.Forms.Button
    Friend WithEvents pgbCreate As System.Windows.Forms.ProgressBar
    Friend WithEvents lblProgress As System.Windows.Forms.Label
End Class
