<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Search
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rbnManuComp = New System.Windows.Forms.RadioButton()
        Me.rbnUnitProfit = New System.Windows.Forms.RadioButton()
        Me.rbnDiscRatio = New System.Windows.Forms.RadioButton()
        Me.lblCaution = New System.Windows.Forms.Label()
        Me.dgvPrdData = New System.Windows.Forms.DataGridView()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtSearchKey = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.lblExplanation = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblCreatedDate = New System.Windows.Forms.Label()
        Me.btnHelp = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        CType(Me.dgvPrdData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbnManuComp)
        Me.GroupBox1.Controls.Add(Me.rbnUnitProfit)
        Me.GroupBox1.Controls.Add(Me.rbnDiscRatio)
        Me.GroupBox1.Location = New System.Drawing.Point(823, 40)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(308, 130)
        Me.GroupBox1.TabIndex = 57
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "表示ソート順"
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
        'lblCaution
        '
        Me.lblCaution.AutoSize = True
        Me.lblCaution.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCaution.ForeColor = System.Drawing.Color.Red
        Me.lblCaution.Location = New System.Drawing.Point(243, 156)
        Me.lblCaution.Name = "lblCaution"
        Me.lblCaution.Size = New System.Drawing.Size(118, 24)
        Me.lblCaution.TabIndex = 56
        Me.lblCaution.Text = "lblCaution"
        Me.lblCaution.Visible = False
        '
        'dgvPrdData
        '
        Me.dgvPrdData.AllowUserToAddRows = False
        Me.dgvPrdData.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvPrdData.Location = New System.Drawing.Point(60, 200)
        Me.dgvPrdData.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.dgvPrdData.Name = "dgvPrdData"
        Me.dgvPrdData.RowTemplate.Height = 21
        Me.dgvPrdData.Size = New System.Drawing.Size(2700, 1118)
        Me.dgvPrdData.TabIndex = 55
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(402, 125)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(380, 24)
        Me.Label2.TabIndex = 54
        Me.Label2.Text = "(品名、一般名、販売会社名で検索。)"
        '
        'txtSearchKey
        '
        Me.txtSearchKey.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtSearchKey.Location = New System.Drawing.Point(480, 81)
        Me.txtSearchKey.Name = "txtSearchKey"
        Me.txtSearchKey.Size = New System.Drawing.Size(327, 31)
        Me.txtSearchKey.TabIndex = 53
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(358, 81)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(98, 24)
        Me.Label1.TabIndex = 52
        Me.Label1.Text = "検索キー"
        '
        'btnSearch
        '
        Me.btnSearch.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnSearch.Enabled = False
        Me.btnSearch.Location = New System.Drawing.Point(1158, 50)
        Me.btnSearch.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(225, 80)
        Me.btnSearch.TabIndex = 51
        Me.btnSearch.Text = "検索表示 実行"
        Me.btnSearch.UseVisualStyleBackColor = False
        '
        'lblExplanation
        '
        Me.lblExplanation.AutoSize = True
        Me.lblExplanation.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblExplanation.ForeColor = System.Drawing.Color.Blue
        Me.lblExplanation.Location = New System.Drawing.Point(1438, 67)
        Me.lblExplanation.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblExplanation.Name = "lblExplanation"
        Me.lblExplanation.Size = New System.Drawing.Size(247, 38)
        Me.lblExplanation.TabIndex = 50
        Me.lblExplanation.Text = "lblExplanation"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(69, 1334)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(809, 24)
        Me.Label3.TabIndex = 61
        Me.Label3.Text = "GEフラグ   GE：ジェネリック医薬品、NPC：GE品のある先発医薬品、NP：先発医薬品"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(76, 21)
        Me.Label4.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(297, 43)
        Me.Label4.TabIndex = 62
        Me.Label4.Text = "見積 結果検索"
        '
        'lblCreatedDate
        '
        Me.lblCreatedDate.AutoSize = True
        Me.lblCreatedDate.Location = New System.Drawing.Point(2216, 156)
        Me.lblCreatedDate.Name = "lblCreatedDate"
        Me.lblCreatedDate.Size = New System.Drawing.Size(158, 24)
        Me.lblCreatedDate.TabIndex = 63
        Me.lblCreatedDate.Text = "lblCreatedDate"
        Me.lblCreatedDate.Visible = False
        '
        'btnHelp
        '
        Me.btnHelp.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnHelp.Location = New System.Drawing.Point(2355, 67)
        Me.btnHelp.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(244, 62)
        Me.btnHelp.TabIndex = 64
        Me.btnHelp.Text = "ヘルプ"
        Me.btnHelp.UseVisualStyleBackColor = False
        '
        'Search
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(13.0!, 24.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(2544, 1365)
        Me.Controls.Add(Me.btnHelp)
        Me.Controls.Add(Me.lblCreatedDate)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.lblCaution)
        Me.Controls.Add(Me.dgvPrdData)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtSearchKey)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnSearch)
        Me.Controls.Add(Me.lblExplanation)
        Me.Name = "Search"
        Me.Text = "見積検索"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.dgvPrdData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbnManuComp As System.Windows.Forms.RadioButton
    Friend WithEvents rbnUnitProfit As System.Windows.Forms.RadioButton
    Friend WithEvents rbnDiscRatio As System.Windows.Forms.RadioButton
    Friend WithEvents lblCaution As System.Windows.Forms.Label
    Friend WithEvents dgvPrdData As System.Windows.Forms.DataGridView
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtSearchKey As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents lblExplanation As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblCreatedDate As System.Windows.Forms.Label
    Friend WithEvents btnHelp As System.Windows.Forms.Button

End Class
