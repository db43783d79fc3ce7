<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainFrm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.DsMain = New ImportDokMag.DsMain()
        Me.Tamy_ImpDM_Src = New ImportDokMag.DsMainTableAdapters.Tamy_ImpDM_Src()
        Me.Tamy_ImpDM_Dekr = New ImportDokMag.DsMainTableAdapters.Tamy_ImpDM_Dekr()
        Me.bsDokumenty = New System.Windows.Forms.BindingSource(Me.components)
        Me.lblRok = New System.Windows.Forms.Label()
        Me.nudRok = New System.Windows.Forms.NumericUpDown()
        Me.lblMiesiac = New System.Windows.Forms.Label()
        Me.nudMiesiac = New System.Windows.Forms.NumericUpDown()
        Me.chkSP = New System.Windows.Forms.CheckBox()
        Me.chkZAK = New System.Windows.Forms.CheckBox()
        Me.chkWEW = New System.Windows.Forms.CheckBox()
        Me.chkRM = New System.Windows.Forms.CheckBox()
        Me.dgvKonta = New System.Windows.Forms.DataGridView()
        Me.colKonto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnPokaz = New System.Windows.Forms.Button()
        Me.btnImportuj = New System.Windows.Forms.Button()
        Me.dgvDokumenty = New System.Windows.Forms.DataGridView()
        Me.lstLog = New System.Windows.Forms.ListBox()
        CType(Me.DsMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bsDokumenty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudMiesiac, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvKonta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvDokumenty, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DsMain
        '
        Me.DsMain.DataSetName = "DsMain"
        Me.DsMain.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Tamy_ImpDM_Src
        '
        Me.Tamy_ImpDM_Src.ClearBeforeFill = True
        '
        'Tamy_ImpDM_Dekr
        '
        Me.Tamy_ImpDM_Dekr.ClearBeforeFill = True
        '
        'bsDokumenty
        '
        Me.bsDokumenty.DataMember = "Tbmy_ImpDM_Src"
        Me.bsDokumenty.DataSource = Me.DsMain
        '
        'lblRok
        '
        Me.lblRok.AutoSize = True
        Me.lblRok.Location = New System.Drawing.Point(12, 15)
        Me.lblRok.Name = "lblRok"
        Me.lblRok.Text = "Rok"
        '
        'nudRok
        '
        Me.nudRok.Location = New System.Drawing.Point(70, 12)
        Me.nudRok.Maximum = New Decimal(New Integer() {2100, 0, 0, 0})
        Me.nudRok.Minimum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.nudRok.Name = "nudRok"
        Me.nudRok.Size = New System.Drawing.Size(70, 20)
        Me.nudRok.TabIndex = 0
        Me.nudRok.Value = New Decimal(New Integer() {2000, 0, 0, 0})
        '
        'lblMiesiac
        '
        Me.lblMiesiac.AutoSize = True
        Me.lblMiesiac.Location = New System.Drawing.Point(12, 41)
        Me.lblMiesiac.Name = "lblMiesiac"
        Me.lblMiesiac.Text = "Miesiąc"
        '
        'nudMiesiac
        '
        Me.nudMiesiac.Location = New System.Drawing.Point(70, 38)
        Me.nudMiesiac.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.nudMiesiac.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudMiesiac.Name = "nudMiesiac"
        Me.nudMiesiac.Size = New System.Drawing.Size(70, 20)
        Me.nudMiesiac.TabIndex = 1
        Me.nudMiesiac.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'chkSP
        '
        Me.chkSP.AutoSize = True
        Me.chkSP.Checked = True
        Me.chkSP.Location = New System.Drawing.Point(160, 12)
        Me.chkSP.Name = "chkSP"
        Me.chkSP.TabIndex = 2
        Me.chkSP.Text = "SP"
        '
        'chkZAK
        '
        Me.chkZAK.AutoSize = True
        Me.chkZAK.Checked = True
        Me.chkZAK.Location = New System.Drawing.Point(220, 12)
        Me.chkZAK.Name = "chkZAK"
        Me.chkZAK.TabIndex = 3
        Me.chkZAK.Text = "ZAK"
        '
        'chkWEW
        '
        Me.chkWEW.AutoSize = True
        Me.chkWEW.Checked = True
        Me.chkWEW.Location = New System.Drawing.Point(160, 38)
        Me.chkWEW.Name = "chkWEW"
        Me.chkWEW.TabIndex = 4
        Me.chkWEW.Text = "WEW"
        '
        'chkRM
        '
        Me.chkRM.AutoSize = True
        Me.chkRM.Checked = True
        Me.chkRM.Location = New System.Drawing.Point(220, 38)
        Me.chkRM.Name = "chkRM"
        Me.chkRM.TabIndex = 5
        Me.chkRM.Text = "RM"
        '
        'dgvKonta
        '
        Me.dgvKonta.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colKonto})
        Me.dgvKonta.Location = New System.Drawing.Point(300, 12)
        Me.dgvKonta.Name = "dgvKonta"
        Me.dgvKonta.Size = New System.Drawing.Size(220, 100)
        Me.dgvKonta.TabIndex = 6
        '
        'colKonto
        '
        Me.colKonto.HeaderText = "Konto"
        Me.colKonto.Name = "colKonto"
        '
        'btnPokaz
        '
        Me.btnPokaz.Location = New System.Drawing.Point(540, 12)
        Me.btnPokaz.Name = "btnPokaz"
        Me.btnPokaz.Size = New System.Drawing.Size(100, 28)
        Me.btnPokaz.TabIndex = 7
        Me.btnPokaz.Text = "Pokaż"
        '
        'btnImportuj
        '
        Me.btnImportuj.Location = New System.Drawing.Point(540, 50)
        Me.btnImportuj.Name = "btnImportuj"
        Me.btnImportuj.Size = New System.Drawing.Size(100, 28)
        Me.btnImportuj.TabIndex = 8
        Me.btnImportuj.Text = "Importuj"
        '
        'dgvDokumenty
        '
        Me.dgvDokumenty.AllowUserToAddRows = False
        Me.dgvDokumenty.AllowUserToDeleteRows = False
        Me.dgvDokumenty.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.dgvDokumenty.AutoGenerateColumns = True
        Me.dgvDokumenty.DataSource = Me.bsDokumenty
        Me.dgvDokumenty.Location = New System.Drawing.Point(12, 124)
        Me.dgvDokumenty.Name = "dgvDokumenty"
        Me.dgvDokumenty.ReadOnly = True
        Me.dgvDokumenty.Size = New System.Drawing.Size(876, 290)
        Me.dgvDokumenty.TabIndex = 9
        '
        'lstLog
        '
        Me.lstLog.Anchor = CType(System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lstLog.HorizontalScrollbar = True
        Me.lstLog.Location = New System.Drawing.Point(12, 424)
        Me.lstLog.Name = "lstLog"
        Me.lstLog.Size = New System.Drawing.Size(876, 160)
        Me.lstLog.TabIndex = 10
        '
        'MainFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(900, 596)
        Me.Controls.Add(Me.lblRok)
        Me.Controls.Add(Me.nudRok)
        Me.Controls.Add(Me.lblMiesiac)
        Me.Controls.Add(Me.nudMiesiac)
        Me.Controls.Add(Me.chkSP)
        Me.Controls.Add(Me.chkZAK)
        Me.Controls.Add(Me.chkWEW)
        Me.Controls.Add(Me.chkRM)
        Me.Controls.Add(Me.dgvKonta)
        Me.Controls.Add(Me.btnPokaz)
        Me.Controls.Add(Me.btnImportuj)
        Me.Controls.Add(Me.dgvDokumenty)
        Me.Controls.Add(Me.lstLog)
        Me.Name = "MainFrm"
        Me.Text = "Import dok. magazynowych z Jastrzębia"
        CType(Me.DsMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bsDokumenty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudRok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudMiesiac, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvKonta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvDokumenty, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents DsMain As ImportDokMag.DsMain
    Friend WithEvents Tamy_ImpDM_Src As ImportDokMag.DsMainTableAdapters.Tamy_ImpDM_Src
    Friend WithEvents Tamy_ImpDM_Dekr As ImportDokMag.DsMainTableAdapters.Tamy_ImpDM_Dekr
    Friend WithEvents bsDokumenty As System.Windows.Forms.BindingSource
    Friend WithEvents lblRok As System.Windows.Forms.Label
    Friend WithEvents nudRok As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblMiesiac As System.Windows.Forms.Label
    Friend WithEvents nudMiesiac As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkSP As System.Windows.Forms.CheckBox
    Friend WithEvents chkZAK As System.Windows.Forms.CheckBox
    Friend WithEvents chkWEW As System.Windows.Forms.CheckBox
    Friend WithEvents chkRM As System.Windows.Forms.CheckBox
    Friend WithEvents dgvKonta As System.Windows.Forms.DataGridView
    Friend WithEvents colKonto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnPokaz As System.Windows.Forms.Button
    Friend WithEvents btnImportuj As System.Windows.Forms.Button
    Friend WithEvents dgvDokumenty As System.Windows.Forms.DataGridView
    Friend WithEvents lstLog As System.Windows.Forms.ListBox

End Class
