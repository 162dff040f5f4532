' Declares the fields of a form that inherits FRM__CHIL: a public CLEORGNNP reference, public call
' parameters, and the controls the form works with. The controls are a grid with its view and
' columns, a bar manager with dock controls and a toolbar, and numeric and text boxes with labels.
' Every control field is WithEvents, so handlers in the class can attach to it through Handles
' clauses.
Imports System.Data.SqlClient



Partial Public Class FRMORGNDT
  Inherits SytaVan.FRM__CHIL

#Region " Dichiarazioni "

  ''' <summary>
  ''' Public, so code outside the form can assign it; it stays Nothing until something does.
  ''' </summary>
  Public oCleGnnp As CLEORGNNP
  Public oCallParams As CLE__CLDP
  ''' <summary>
  ''' Private, unlike every other field here, so only the form's own code reaches this container.
  ''' </summary>
  Private components As System.ComponentModel.IContainer

#End Region

  ''' <summary>
  ''' With WithEvents, assigning a new object to this field moves any Handles-bound handlers from
  ''' the old grid to the new one.
  ''' </summary>
  Public WithEvents grGndt As SytaVan.NTSGrid
  Public WithEvents grvGndt As SytaVan.NTSGridView
  Public WithEvents NtsBarManager1 As SytaVan.NTSBarManager
  Public WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
  Public WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
  Public WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
  Public WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
  Public WithEvents tlbMain As SytaVan.NTSBar
  ''' <summary>
  ''' Each toolbar button has its own field, so each can have its own click handler.
  ''' </summary>
  Public WithEvents tlbSalva As SytaVan.NTSBarButtonItem
  Public WithEvents tlbRipristina As SytaVan.NTSBarButtonItem
  Public WithEvents tlbGuida As SytaVan.NTSBarButtonItem
  Public WithEvents tlbEsci As SytaVan.NTSBarButtonItem
  ''' <summary>
  ''' Each grid column is a field, so code can set a column's properties by name.
  ''' </summary>
  Public WithEvents mn_riga As SytaVan.NTSGridColumn
  Public WithEvents mn_conto As SytaVan.NTSGridColumn
  Public WithEvents mn_descr1 As SytaVan.NTSGridColumn
  Public WithEvents mn_codart As SytaVan.NTSGridColumn
  Public WithEvents mn_numord As SytaVan.NTSGridColumn
  Public WithEvents mn_serie As SytaVan.NTSGridColumn
  Public WithEvents mn_datord As SytaVan.NTSGridColumn
  Public WithEvents mn_descr As SytaVan.NTSGridColumn
  Public WithEvents edTaglia As SytaVan.NTSTextBoxNum
  Public WithEvents edFase As SytaVan.NTSTextBoxNum
  Public WithEvents edLotto As SytaVan.NTSTextBoxNum
  Public WithEvents edCommeca As SytaVan.NTSTextBoxNum
  Public WithEvents edCliente As SytaVan.NTSTextBoxStr
  Public WithEvents edImpegno As SytaVan.NTSTextBoxStr
  Public WithEvents lbTaglia As SytaVan.NTSLabel
  Public WithEvents lbFase As SytaVan.NTSLabel
  Public WithEvents lbLotto As SytaVan.NTSLabel
  Public WithEvents lbCommeca As SytaVan.NTSLabel
  Public WithEvents lbCliente As SytaVan.NTSLabel
  Public WithEvents lbImpegno As SytaVan.NTSLabel
  Public WithEvents lbQtaass As SytaVan.NTSLabel
  Public WithEvents lbDisp As SytaVan.NTSLabel
  Public WithEvents edQtaass As SytaVan.NTSTextBoxNum
  Public WithEvents edDisp As SytaVan.NTSTextBoxNum
  Public WithEvents lbXx_Taglia As SytaVan.NTSLabel
  Public WithEvents lbXx_Fase As SytaVan.NTSLabel
  Public WithEvents lbXx_Lotto As SytaVan.NTSLabel
  Public WithEvents lbXx_Commeca As SytaVan.NTSLabel
  Public WithEvents mn_datcons As SytaVan.NTSGridColumn
  Public WithEvents mn_quant As SytaVan.NTSGridColumn
  Public WithEvents mn_quaeva As SytaVan.NTSGridColumn
  Public WithEvents mn_quapre As SytaVan.NTSGridColumn
  Public WithEvents mn_mmquant As SytaVan.NTSGridColumn
  Public WithEvents mn_mmflevas As SytaVan.NTSGridColumn
  Public WithEvents mn_colli As SytaVan.NTSGridColumn
  Public WithEvents mn_coleva As SytaVan.NTSGridColumn
  Public WithEvents mn_colpre As SytaVan.NTSGridColumn
  Public WithEvents mn_mmcolli As SytaVan.NTSGridColumn
  ''' <summary>
  ''' This column is a separate object from edCommeca and lbCommeca despite the shared suffix.
  ''' </summary>
  Public WithEvents mn_commeca As SytaVan.NTSGridColumn

End Class
