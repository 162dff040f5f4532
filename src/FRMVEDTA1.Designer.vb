<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRMVEDTA1
    Inherits FRM__CHIL

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    Public WithEvents cmdAnnulla As NTSButton
    Public WithEvents cmdOk As NTSButton
    Public WithEvents pnTop As NTSPanel
    Public WithEvents edAnnofat As NTSTextBoxNum
    Public WithEvents lbAnnofat As NTSLabel
    Public WithEvents lbTipoRk As NTSLabel
    Public WithEvents lbXx_Vettor As NTSLabel
    Public WithEvents lbVettor As NTSLabel
    Public WithEvents edVettor As NTSTextBoxNum
    Public WithEvents lbTrasp As NTSLabel
    Public WithEvents cbTrasp As NTSComboBox
    Public WithEvents lbNumfat As NTSLabel
    Public WithEvents edSerfat As NTSTextBoxStr
    Public WithEvents lbSerfat As NTSLabel
    Public WithEvents edNumfat As NTSTextBoxNum
    Public WithEvents edDatfat As NTSTextBoxData
    Public WithEvents lbDatfat As NTSLabel
    Public WithEvents ckEvadiRigheaZero As NTSCheckBox
    Public WithEvents frTrasporto As NTSGroupBox
    Public WithEvents frScelte As NTSGroupBox
    Public WithEvents ckUnaNotaPerImpegno As NTSCheckBox
    Public WithEvents ckPickinglistdistinte As NTSCheckBox
    Public WithEvents ckCreaPick As NTSCheckBox
    Public WithEvents ckPreesist As NTSCheckBox
    Public WithEvents lbOriniz As NTSLabel
    Public WithEvents lbDtiniz As NTSLabel
    Public WithEvents edOriniz As NTSTextBoxData
    Public WithEvents edDtiniz As NTSTextBoxData
    Public WithEvents cbTipoRk As NTSComboBox

    'Richiesto da Progettazione Windows Form
    'Può essere modificato in Progettazione Windows Form.
    'Non modificarlo nell'editor del codice.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Overridable Sub InitializeComponent()
        Me.cmdAnnulla = New SytaVan.NTSButton
        Me.cmdOk = New SytaVan.NTSButton
        Me.pnTop = New SytaVan.NTSPanel
        Me.lbXx_Vettor = New SytaVan.NTSLabel
        Me.lbVettor = New SytaVan.NTSLabel
        Me.edVettor = New SytaVan.NTSTextBoxNum
        Me.lbTrasp = New SytaVan.NTSLabel
        Me.cbTrasp = New SytaVan.NTSComboBox
        Me.lbNumfat = New SytaVan.NTSLabel
        Me.edSerfat = New SytaVan.NTSTextBoxStr
        Me.lbSerfat = New SytaVan.NTSLabel
        Me.edNumfat = New SytaVan.NTSTextBoxNum
        Me.edDatfat = New SytaVan.NTSTextBoxData
        Me.lbDatfat = New SytaVan.NTSLabel
        Me.edAnnofat = New SytaVan.NTSTextBoxNum
        Me.lbAnnofat = New SytaVan.NTSLabel
        Me.lbTipoRk = New SytaVan.NTSLabel
        Me.cbTipoRk = New SytaVan.NTSComboBox
        Me.ckEvadiRigheaZero = New SytaVan.NTSCheckBox
        Me.frTrasporto = New SytaVan.NTSGroupBox
        Me.lbOriniz = New SytaVan.NTSLabel
        Me.lbDtiniz = New SytaVan.NTSLabel
        Me.edOriniz = New SytaVan.NTSTextBoxData
        Me.edDtiniz = New SytaVan.NTSTextBoxData
        Me.frScelte = New SytaVan.NTSGroupBox
        Me.ckUnaNotaPerImpegno = New SytaVan.NTSCheckBox
        Me.ckPickinglistdistinte = New SytaVan.NTSCheckBox
        Me.ckCreaPick = New SytaVan.NTSCheckBox
        Me.ckPreesist = New SytaVan.NTSCheckBox
        CType(Me.pnTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnTop.SuspendLayout()
        CType(Me.edVettor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbTrasp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edSerfat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edNumfat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDatfat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edAnnofat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbTipoRk.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckEvadiRigheaZero.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.frTrasporto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frTrasporto.SuspendLayout()
        CType(Me.edOriniz.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDtiniz.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.frScelte, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frScelte.SuspendLayout()
        CType(Me.ckUnaNotaPerImpegno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckPickinglistdistinte.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckCreaPick.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckPreesist.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'frmPopup
        '
        Me.frmPopup.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.frmPopup.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.frmPopup.Appearance.Options.UseBackColor = True
        Me.frmPopup.Appearance.Options.UseImage = True
        '
        'frmAuto
        '
        Me.frmAuto.Appearance.BackColor = System.Drawing.Color.Black
        Me.frmAuto.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.frmAuto.Appearance.Options.UseBackColor = True
        Me.frmAuto.Appearance.Options.UseImage = True
        '
        'cmdAnnulla
        '
        Me.cmdAnnulla.ImageText = ""
        Me.cmdAnnulla.Location = New System.Drawing.Point(448, 41)
        Me.cmdAnnulla.Name = "cmdAnnulla"
        Me.cmdAnnulla.Size = New System.Drawing.Size(124, 22)
        Me.cmdAnnulla.TabIndex = 1
        Me.cmdAnnulla.Text = "&Annulla"
        '
        'cmdOk
        '
        Me.cmdOk.ImageText = ""
        Me.cmdOk.Location = New System.Drawing.Point(448, 12)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.Size = New System.Drawing.Size(124, 22)
        Me.cmdOk.TabIndex = 2
        Me.cmdOk.Text = "&Conferma"
        '
        'pnTop
        '
        Me.pnTop.AllowDrop = True
        Me.pnTop.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnTop.Appearance.Options.UseBackColor = True
        Me.pnTop.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnTop.Controls.Add(Me.lbXx_Vettor)
        Me.pnTop.Controls.Add(Me.lbVettor)
        Me.pnTop.Controls.Add(Me.edVettor)
        Me.pnTop.Controls.Add(Me.lbTrasp)
        Me.pnTop.Controls.Add(Me.cbTrasp)
        Me.pnTop.Controls.Add(Me.lbNumfat)
        Me.pnTop.Controls.Add(Me.edSerfat)
        Me.pnTop.Controls.Add(Me.lbSerfat)
        Me.pnTop.Controls.Add(Me.edNumfat)
        Me.pnTop.Controls.Add(Me.edDatfat)
        Me.pnTop.Controls.Add(Me.lbDatfat)
        Me.pnTop.Controls.Add(Me.edAnnofat)
        Me.pnTop.Controls.Add(Me.lbAnnofat)
        Me.pnTop.Controls.Add(Me.lbTipoRk)
        Me.pnTop.Controls.Add(Me.cbTipoRk)
        Me.pnTop.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnTop.Location = New System.Drawing.Point(-1, 0)
        Me.pnTop.Name = "pnTop"
        Me.pnTop.NTSActiveTrasparency = True
        Me.pnTop.Size = New System.Drawing.Size(394, 148)
        Me.pnTop.TabIndex = 10
        Me.pnTop.Text = "NtsPanel1"
        '
        'lbXx_Vettor
        '
        Me.lbXx_Vettor.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_Vettor.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbXx_Vettor.Location = New System.Drawing.Point(191, 122)
        Me.lbXx_Vettor.Name = "lbXx_Vettor"
        Me.lbXx_Vettor.NTSDbField = ""
        Me.lbXx_Vettor.Size = New System.Drawing.Size(188, 20)
        Me.lbXx_Vettor.TabIndex = 51
        Me.lbXx_Vettor.Tooltip = ""
        Me.lbXx_Vettor.UseMnemonic = False
        '
        'lbVettor
        '
        Me.lbVettor.AutoSize = True
        Me.lbVettor.BackColor = System.Drawing.Color.Transparent
        Me.lbVettor.Location = New System.Drawing.Point(15, 125)
        Me.lbVettor.Name = "lbVettor"
        Me.lbVettor.NTSDbField = ""
        Me.lbVettor.Size = New System.Drawing.Size(43, 13)
        Me.lbVettor.TabIndex = 19
        Me.lbVettor.Text = "Vettore"
        Me.lbVettor.Tooltip = ""
        Me.lbVettor.UseMnemonic = False
        '
        'edVettor
        '
        Me.edVettor.Cursor = System.Windows.Forms.Cursors.Default
        Me.edVettor.EditValue = "0"
        Me.edVettor.Location = New System.Drawing.Point(122, 122)
        Me.edVettor.Name = "edVettor"
        Me.edVettor.NTSDbField = ""
        Me.edVettor.NTSFormat = "0"
        Me.edVettor.NTSForzaVisZoom = False
        Me.edVettor.NTSOldValue = ""
        Me.edVettor.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edVettor.Properties.Appearance.Options.UseBackColor = True
        Me.edVettor.Properties.Appearance.Options.UseTextOptions = True
        Me.edVettor.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edVettor.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edVettor.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edVettor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edVettor.Properties.MaxLength = 9
        Me.edVettor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edVettor.Size = New System.Drawing.Size(63, 20)
        Me.edVettor.TabIndex = 20
        '
        'lbTrasp
        '
        Me.lbTrasp.AutoSize = True
        Me.lbTrasp.BackColor = System.Drawing.Color.Transparent
        Me.lbTrasp.Location = New System.Drawing.Point(14, 103)
        Me.lbTrasp.Name = "lbTrasp"
        Me.lbTrasp.NTSDbField = ""
        Me.lbTrasp.Size = New System.Drawing.Size(98, 13)
        Me.lbTrasp.TabIndex = 18
        Me.lbTrasp.Text = "Trasporto a cura di"
        Me.lbTrasp.Tooltip = ""
        Me.lbTrasp.UseMnemonic = False
        '
        'cbTrasp
        '
        Me.cbTrasp.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbTrasp.DataSource = Nothing
        Me.cbTrasp.DisplayMember = ""
        Me.cbTrasp.Location = New System.Drawing.Point(122, 100)
        Me.cbTrasp.Name = "cbTrasp"
        Me.cbTrasp.NTSDbField = ""
        Me.cbTrasp.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cbTrasp.Properties.Appearance.Options.UseBackColor = True
        Me.cbTrasp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbTrasp.Properties.DropDownRows = 30
        Me.cbTrasp.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbTrasp.SelectedValue = ""
        Me.cbTrasp.Size = New System.Drawing.Size(222, 20)
        Me.cbTrasp.TabIndex = 17
        Me.cbTrasp.ValueMember = ""
        '
        'lbNumfat
        '
        Me.lbNumfat.AutoSize = True
        Me.lbNumfat.BackColor = System.Drawing.Color.Transparent
        Me.lbNumfat.Location = New System.Drawing.Point(168, 81)
        Me.lbNumfat.Name = "lbNumfat"
        Me.lbNumfat.NTSDbField = ""
        Me.lbNumfat.Size = New System.Drawing.Size(11, 13)
        Me.lbNumfat.TabIndex = 16
        Me.lbNumfat.Text = "/"
        Me.lbNumfat.Tooltip = ""
        Me.lbNumfat.UseMnemonic = False
        '
        'edSerfat
        '
        Me.edSerfat.Cursor = System.Windows.Forms.Cursors.Default
        Me.edSerfat.EditValue = " "
        Me.edSerfat.Location = New System.Drawing.Point(122, 78)
        Me.edSerfat.Name = "edSerfat"
        Me.edSerfat.NTSDbField = ""
        Me.edSerfat.NTSForzaVisZoom = False
        Me.edSerfat.NTSOldValue = " "
        Me.edSerfat.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edSerfat.Properties.Appearance.Options.UseBackColor = True
        Me.edSerfat.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edSerfat.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edSerfat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edSerfat.Properties.MaxLength = 1
        Me.edSerfat.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edSerfat.Size = New System.Drawing.Size(40, 20)
        Me.edSerfat.TabIndex = 15
        '
        'lbSerfat
        '
        Me.lbSerfat.AutoSize = True
        Me.lbSerfat.BackColor = System.Drawing.Color.Transparent
        Me.lbSerfat.Location = New System.Drawing.Point(14, 81)
        Me.lbSerfat.Name = "lbSerfat"
        Me.lbSerfat.NTSDbField = ""
        Me.lbSerfat.Size = New System.Drawing.Size(103, 13)
        Me.lbSerfat.TabIndex = 13
        Me.lbSerfat.Text = "N. primo documento"
        Me.lbSerfat.Tooltip = ""
        Me.lbSerfat.UseMnemonic = False
        '
        'edNumfat
        '
        Me.edNumfat.Cursor = System.Windows.Forms.Cursors.Default
        Me.edNumfat.EditValue = "0"
        Me.edNumfat.Location = New System.Drawing.Point(184, 78)
        Me.edNumfat.Name = "edNumfat"
        Me.edNumfat.NTSDbField = ""
        Me.edNumfat.NTSFormat = "0"
        Me.edNumfat.NTSForzaVisZoom = False
        Me.edNumfat.NTSOldValue = ""
        Me.edNumfat.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edNumfat.Properties.Appearance.Options.UseBackColor = True
        Me.edNumfat.Properties.Appearance.Options.UseTextOptions = True
        Me.edNumfat.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edNumfat.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edNumfat.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edNumfat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edNumfat.Properties.MaxLength = 9
        Me.edNumfat.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edNumfat.Size = New System.Drawing.Size(97, 20)
        Me.edNumfat.TabIndex = 14
        '
        'edDatfat
        '
        Me.edDatfat.Cursor = System.Windows.Forms.Cursors.Default
        Me.edDatfat.EditValue = ""
        Me.edDatfat.Location = New System.Drawing.Point(122, 56)
        Me.edDatfat.Name = "edDatfat"
        Me.edDatfat.NTSDbField = ""
        Me.edDatfat.NTSForzaVisZoom = False
        Me.edDatfat.NTSOldValue = ""
        Me.edDatfat.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edDatfat.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edDatfat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edDatfat.Properties.MaxLength = 65536
        Me.edDatfat.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edDatfat.Size = New System.Drawing.Size(86, 20)
        Me.edDatfat.TabIndex = 12
        '
        'lbDatfat
        '
        Me.lbDatfat.AutoSize = True
        Me.lbDatfat.BackColor = System.Drawing.Color.Transparent
        Me.lbDatfat.Location = New System.Drawing.Point(14, 59)
        Me.lbDatfat.Name = "lbDatfat"
        Me.lbDatfat.NTSDbField = ""
        Me.lbDatfat.Size = New System.Drawing.Size(30, 13)
        Me.lbDatfat.TabIndex = 11
        Me.lbDatfat.Text = "Data"
        Me.lbDatfat.Tooltip = ""
        Me.lbDatfat.UseMnemonic = False
        '
        'edAnnofat
        '
        Me.edAnnofat.Cursor = System.Windows.Forms.Cursors.Default
        Me.edAnnofat.EditValue = ""
        Me.edAnnofat.Location = New System.Drawing.Point(122, 34)
        Me.edAnnofat.Name = "edAnnofat"
        Me.edAnnofat.NTSDbField = ""
        Me.edAnnofat.NTSFormat = "0"
        Me.edAnnofat.NTSForzaVisZoom = False
        Me.edAnnofat.NTSOldValue = ""
        Me.edAnnofat.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edAnnofat.Properties.Appearance.Options.UseBackColor = True
        Me.edAnnofat.Properties.Appearance.Options.UseTextOptions = True
        Me.edAnnofat.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edAnnofat.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edAnnofat.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edAnnofat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edAnnofat.Properties.MaxLength = 65536
        Me.edAnnofat.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edAnnofat.Size = New System.Drawing.Size(86, 20)
        Me.edAnnofat.TabIndex = 9
        '
        'lbAnnofat
        '
        Me.lbAnnofat.AutoSize = True
        Me.lbAnnofat.BackColor = System.Drawing.Color.Transparent
        Me.lbAnnofat.Location = New System.Drawing.Point(14, 37)
        Me.lbAnnofat.Name = "lbAnnofat"
        Me.lbAnnofat.NTSDbField = ""
        Me.lbAnnofat.Size = New System.Drawing.Size(32, 13)
        Me.lbAnnofat.TabIndex = 10
        Me.lbAnnofat.Text = "Anno"
        Me.lbAnnofat.Tooltip = ""
        Me.lbAnnofat.UseMnemonic = False
        '
        'lbTipoRk
        '
        Me.lbTipoRk.AutoSize = True
        Me.lbTipoRk.BackColor = System.Drawing.Color.Transparent
        Me.lbTipoRk.Location = New System.Drawing.Point(14, 15)
        Me.lbTipoRk.Name = "lbTipoRk"
        Me.lbTipoRk.NTSDbField = ""
        Me.lbTipoRk.Size = New System.Drawing.Size(83, 13)
        Me.lbTipoRk.TabIndex = 8
        Me.lbTipoRk.Text = "Tipo documento"
        Me.lbTipoRk.Tooltip = ""
        Me.lbTipoRk.UseMnemonic = False
        '
        'cbTipoRk
        '
        Me.cbTipoRk.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbTipoRk.DataSource = Nothing
        Me.cbTipoRk.DisplayMember = ""
        Me.cbTipoRk.Location = New System.Drawing.Point(122, 12)
        Me.cbTipoRk.Name = "cbTipoRk"
        Me.cbTipoRk.NTSDbField = ""
        Me.cbTipoRk.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cbTipoRk.Properties.Appearance.Options.UseBackColor = True
        Me.cbTipoRk.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbTipoRk.Properties.DropDownRows = 30
        Me.cbTipoRk.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbTipoRk.SelectedValue = ""
        Me.cbTipoRk.Size = New System.Drawing.Size(222, 20)
        Me.cbTipoRk.TabIndex = 7
        Me.cbTipoRk.ValueMember = ""
        '
        'ckEvadiRigheaZero
        '
        Me.ckEvadiRigheaZero.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckEvadiRigheaZero.Location = New System.Drawing.Point(16, 23)
        Me.ckEvadiRigheaZero.Name = "ckEvadiRigheaZero"
        Me.ckEvadiRigheaZero.NTSCheckValue = "S"
        Me.ckEvadiRigheaZero.NTSUnCheckValue = "N"
        Me.ckEvadiRigheaZero.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckEvadiRigheaZero.Properties.Appearance.Options.UseBackColor = True
        Me.ckEvadiRigheaZero.Properties.Caption = "&Scrivi sul documento anche righe con quantità evadibile = 0"
        Me.ckEvadiRigheaZero.Size = New System.Drawing.Size(309, 19)
        Me.ckEvadiRigheaZero.TabIndex = 12
        Me.ckEvadiRigheaZero.Visible = False
        '
        'frTrasporto
        '
        Me.frTrasporto.AllowDrop = True
        Me.frTrasporto.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.frTrasporto.Appearance.Options.UseBackColor = True
        Me.frTrasporto.Controls.Add(Me.lbOriniz)
        Me.frTrasporto.Controls.Add(Me.lbDtiniz)
        Me.frTrasporto.Controls.Add(Me.edOriniz)
        Me.frTrasporto.Controls.Add(Me.edDtiniz)
        Me.frTrasporto.Cursor = System.Windows.Forms.Cursors.Default
        Me.frTrasporto.Location = New System.Drawing.Point(12, 154)
        Me.frTrasporto.Name = "frTrasporto"
        Me.frTrasporto.Size = New System.Drawing.Size(167, 78)
        Me.frTrasporto.TabIndex = 13
        Me.frTrasporto.Text = "Inizio trasporto: "
        '
        'lbOriniz
        '
        Me.lbOriniz.AutoSize = True
        Me.lbOriniz.BackColor = System.Drawing.Color.Transparent
        Me.lbOriniz.Location = New System.Drawing.Point(15, 52)
        Me.lbOriniz.Name = "lbOriniz"
        Me.lbOriniz.NTSDbField = ""
        Me.lbOriniz.Size = New System.Drawing.Size(25, 13)
        Me.lbOriniz.TabIndex = 16
        Me.lbOriniz.Text = "Ora"
        Me.lbOriniz.Tooltip = ""
        Me.lbOriniz.UseMnemonic = False
        '
        'lbDtiniz
        '
        Me.lbDtiniz.AutoSize = True
        Me.lbDtiniz.BackColor = System.Drawing.Color.Transparent
        Me.lbDtiniz.Location = New System.Drawing.Point(15, 26)
        Me.lbDtiniz.Name = "lbDtiniz"
        Me.lbDtiniz.NTSDbField = ""
        Me.lbDtiniz.Size = New System.Drawing.Size(30, 13)
        Me.lbDtiniz.TabIndex = 15
        Me.lbDtiniz.Text = "Data"
        Me.lbDtiniz.Tooltip = ""
        Me.lbDtiniz.UseMnemonic = False
        '
        'edOriniz
        '
        Me.edOriniz.Cursor = System.Windows.Forms.Cursors.Default
        Me.edOriniz.EditValue = ""
        Me.edOriniz.Location = New System.Drawing.Point(65, 49)
        Me.edOriniz.Name = "edOriniz"
        Me.edOriniz.NTSDbField = ""
        Me.edOriniz.NTSForzaVisZoom = False
        Me.edOriniz.NTSOldValue = ""
        Me.edOriniz.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edOriniz.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edOriniz.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edOriniz.Properties.MaxLength = 65536
        Me.edOriniz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edOriniz.Size = New System.Drawing.Size(86, 20)
        Me.edOriniz.TabIndex = 14
        '
        'edDtiniz
        '
        Me.edDtiniz.Cursor = System.Windows.Forms.Cursors.Default
        Me.edDtiniz.EditValue = ""
        Me.edDtiniz.Location = New System.Drawing.Point(65, 23)
        Me.edDtiniz.Name = "edDtiniz"
        Me.edDtiniz.NTSDbField = ""
        Me.edDtiniz.NTSForzaVisZoom = False
        Me.edDtiniz.NTSOldValue = ""
        Me.edDtiniz.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edDtiniz.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edDtiniz.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edDtiniz.Properties.MaxLength = 65536
        Me.edDtiniz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edDtiniz.Size = New System.Drawing.Size(86, 20)
        Me.edDtiniz.TabIndex = 13
        '
        'frScelte
        '
        Me.frScelte.AllowDrop = True
        Me.frScelte.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.frScelte.Appearance.Options.UseBackColor = True
        Me.frScelte.Controls.Add(Me.ckUnaNotaPerImpegno)
        Me.frScelte.Controls.Add(Me.ckPickinglistdistinte)
        Me.frScelte.Controls.Add(Me.ckCreaPick)
        Me.frScelte.Controls.Add(Me.ckPreesist)
        Me.frScelte.Controls.Add(Me.ckEvadiRigheaZero)
        Me.frScelte.Cursor = System.Windows.Forms.Cursors.Default
        Me.frScelte.Location = New System.Drawing.Point(190, 154)
        Me.frScelte.Name = "frScelte"
        Me.frScelte.ShowCaption = False
        Me.frScelte.Size = New System.Drawing.Size(387, 100)
        Me.frScelte.TabIndex = 14
        '
        'ckUnaNotaPerImpegno
        '
        Me.ckUnaNotaPerImpegno.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckUnaNotaPerImpegno.Location = New System.Drawing.Point(16, 77)
        Me.ckUnaNotaPerImpegno.Name = "ckUnaNotaPerImpegno"
        Me.ckUnaNotaPerImpegno.NTSCheckValue = "S"
        Me.ckUnaNotaPerImpegno.NTSUnCheckValue = "N"
        Me.ckUnaNotaPerImpegno.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckUnaNotaPerImpegno.Properties.Appearance.Options.UseBackColor = True
        Me.ckUnaNotaPerImpegno.Properties.Caption = "Genera una nota per ogni impegno"
        Me.ckUnaNotaPerImpegno.Size = New System.Drawing.Size(192, 19)
        Me.ckUnaNotaPerImpegno.TabIndex = 16
        '
        'ckPickinglistdistinte
        '
        Me.ckPickinglistdistinte.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckPickinglistdistinte.Location = New System.Drawing.Point(16, 59)
        Me.ckPickinglistdistinte.Name = "ckPickinglistdistinte"
        Me.ckPickinglistdistinte.NTSCheckValue = "S"
        Me.ckPickinglistdistinte.NTSUnCheckValue = "N"
        Me.ckPickinglistdistinte.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckPickinglistdistinte.Properties.Appearance.Options.UseBackColor = True
        Me.ckPickinglistdistinte.Properties.Caption = "Genera una picking list per ogni nota di prelievo generata"
        Me.ckPickinglistdistinte.Size = New System.Drawing.Size(300, 19)
        Me.ckPickinglistdistinte.TabIndex = 15
        '
        'ckCreaPick
        '
        Me.ckCreaPick.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckCreaPick.Location = New System.Drawing.Point(16, 41)
        Me.ckCreaPick.Name = "ckCreaPick"
        Me.ckCreaPick.NTSCheckValue = "S"
        Me.ckCreaPick.NTSUnCheckValue = "N"
        Me.ckCreaPick.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckCreaPick.Properties.Appearance.Options.UseBackColor = True
        Me.ckCreaPick.Properties.Caption = "Crea Pic&king"
        Me.ckCreaPick.Size = New System.Drawing.Size(86, 19)
        Me.ckCreaPick.TabIndex = 14
        '
        'ckPreesist
        '
        Me.ckPreesist.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckPreesist.Location = New System.Drawing.Point(16, 5)
        Me.ckPreesist.Name = "ckPreesist"
        Me.ckPreesist.NTSCheckValue = "S"
        Me.ckPreesist.NTSUnCheckValue = "N"
        Me.ckPreesist.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckPreesist.Properties.Appearance.Options.UseBackColor = True
        Me.ckPreesist.Properties.Caption = "&Usa i dati accompagnatori preesistenti sul documento di origine"
        Me.ckPreesist.Size = New System.Drawing.Size(325, 19)
        Me.ckPreesist.TabIndex = 13
        '
        'FRMVEDTA1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(585, 320)
        Me.Controls.Add(Me.frScelte)
        Me.Controls.Add(Me.frTrasporto)
        Me.Controls.Add(Me.pnTop)
        Me.Controls.Add(Me.cmdAnnulla)
        Me.Controls.Add(Me.cmdOk)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRMVEDTA1"
        Me.Text = "GENERAZIONE DOCUMENTI: INFORMAZIONI AGGIUNTIVE"
        CType(Me.pnTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnTop.ResumeLayout(False)
        Me.pnTop.PerformLayout()
        CType(Me.edVettor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbTrasp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edSerfat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edNumfat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edDatfat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edAnnofat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbTipoRk.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckEvadiRigheaZero.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.frTrasporto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.frTrasporto.ResumeLayout(False)
        Me.frTrasporto.PerformLayout()
        CType(Me.edOriniz.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edDtiniz.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.frScelte, System.ComponentModel.ISupportInitialize).EndInit()
        Me.frScelte.ResumeLayout(False)
        Me.frScelte.PerformLayout()
        CType(Me.ckUnaNotaPerImpegno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckPickinglistdistinte.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckCreaPick.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckPreesist.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
