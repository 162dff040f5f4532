<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRMORSENU
    Inherits FRM__CHIL

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Public WithEvents cmdAnnulla As NTSButton
    Public WithEvents cmdOk As NTSButton
    Public WithEvents pnTop As NTSPanel
    Public WithEvents lbAnno As NTSLabel
    Public WithEvents edAnno As NTSTextBoxNum
    Public WithEvents lbSerie As NTSLabel
    Public WithEvents edSerie As NTSTextBoxStr
    Public WithEvents grNumeri As NTSGrid
    Public WithEvents grvNumeri As NTSGridView
    Public WithEvents tt_numord As NTSGridColumn

    Public Overridable Sub InitializeComponent()
        Me.cmdAnnulla = New SytaVan.NTSButton
        Me.cmdOk = New SytaVan.NTSButton
        Me.pnTop = New SytaVan.NTSPanel
        Me.lbAnno = New SytaVan.NTSLabel
        Me.edAnno = New SytaVan.NTSTextBoxNum
        Me.lbSerie = New SytaVan.NTSLabel
        Me.edSerie = New SytaVan.NTSTextBoxStr
        Me.grNumeri = New SytaVan.NTSGrid
        Me.grvNumeri = New SytaVan.NTSGridView
        Me.tt_numord = New SytaVan.NTSGridColumn
        CType(Me.pnTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnTop.SuspendLayout()
        CType(Me.edAnno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edSerie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grNumeri, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grvNumeri, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnTop
        '
        Me.pnTop.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnTop.Controls.Add(Me.lbAnno)
        Me.pnTop.Controls.Add(Me.edAnno)
        Me.pnTop.Controls.Add(Me.lbSerie)
        Me.pnTop.Controls.Add(Me.edSerie)
        Me.pnTop.Controls.Add(Me.cmdOk)
        Me.pnTop.Controls.Add(Me.cmdAnnulla)
        Me.pnTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnTop.Name = "pnTop"
        Me.pnTop.NTSActiveTrasparency = True
        Me.pnTop.Size = New System.Drawing.Size(330, 68)
        Me.pnTop.TabIndex = 0
        '
        'lbAnno
        '
        Me.lbAnno.AutoSize = True
        Me.lbAnno.Location = New System.Drawing.Point(12, 15)
        Me.lbAnno.Name = "lbAnno"
        Me.lbAnno.Text = "Anno"
        '
        'edAnno
        '
        Me.edAnno.Location = New System.Drawing.Point(60, 12)
        Me.edAnno.Name = "edAnno"
        Me.edAnno.NTSFormat = "0"
        Me.edAnno.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edAnno.Size = New System.Drawing.Size(60, 20)
        Me.edAnno.TabIndex = 1
        '
        'lbSerie
        '
        Me.lbSerie.AutoSize = True
        Me.lbSerie.Location = New System.Drawing.Point(12, 41)
        Me.lbSerie.Name = "lbSerie"
        Me.lbSerie.Text = "Serie"
        '
        'edSerie
        '
        Me.edSerie.Location = New System.Drawing.Point(60, 38)
        Me.edSerie.Name = "edSerie"
        Me.edSerie.Size = New System.Drawing.Size(60, 20)
        Me.edSerie.TabIndex = 2
        '
        'cmdOk
        '
        Me.cmdOk.Location = New System.Drawing.Point(220, 10)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.Size = New System.Drawing.Size(100, 22)
        Me.cmdOk.TabIndex = 4
        Me.cmdOk.Text = "&Conferma"
        '
        'cmdAnnulla
        '
        Me.cmdAnnulla.Location = New System.Drawing.Point(220, 36)
        Me.cmdAnnulla.Name = "cmdAnnulla"
        Me.cmdAnnulla.Size = New System.Drawing.Size(100, 22)
        Me.cmdAnnulla.TabIndex = 5
        Me.cmdAnnulla.Text = "&Annulla"
        '
        'grNumeri
        '
        Me.grNumeri.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grNumeri.MainView = Me.grvNumeri
        Me.grNumeri.Name = "grNumeri"
        Me.grNumeri.TabIndex = 3
        Me.grNumeri.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grvNumeri})
        '
        'grvNumeri
        '
        Me.grvNumeri.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.tt_numord})
        Me.grvNumeri.GridControl = Me.grNumeri
        Me.grvNumeri.Name = "grvNumeri"
        '
        'tt_numord
        '
        Me.tt_numord.Caption = "N° ordine"
        Me.tt_numord.FieldName = "tt_numord"
        Me.tt_numord.Name = "tt_numord"
        Me.tt_numord.Visible = True
        Me.tt_numord.VisibleIndex = 0
        '
        'FRMORSENU
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(330, 260)
        Me.Controls.Add(Me.grNumeri)
        Me.Controls.Add(Me.pnTop)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "FRMORSENU"
        Me.NTSLastControlFocussed = Me.grNumeri
        Me.Text = "SELEZIONE IMPEGNI PER NUMERO D'ORDINE"
        CType(Me.pnTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnTop.ResumeLayout(False)
        Me.pnTop.PerformLayout()
        CType(Me.edAnno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edSerie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grNumeri, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grvNumeri, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
