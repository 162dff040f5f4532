' Fills dsGndt through oCleGnnp.GndtApri and shows its TTMOPERNP table in one of two layouts,
' picked by whether oCleGnnp.strGndtCodart is empty. With no article code, the grid is read-only
' and shows one impegno's rows with customer and destination details. With an article code, the
' quantity columns can be edited, and the commessa, lotto, fase and taglia codes are checked on
' load. dsGndt feeds dcGndt, which is the grid's source, so the grid, restore and save all act on
' the same table. Salva is called from the save button, before each grid row update and when the
' form closes; a False result keeps the row or the form open.
Option Explicit On

Partial Public Class FRMORGNDT
  Inherits FRM__CHIL

  ''' <summary>
  ''' Filled by oCleGnnp.GndtApri in Load and disposed in FormClosed, so it lives exactly as long as
  ''' the form.
  ''' </summary>
  Public dsGndt As New DataSet
  ''' <summary>
  ''' Binds the TTMOPERNP table to grGndt; its Position and Filter are what tlbRipristina passes on
  ''' to GndtRipristina.
  ''' </summary>
  Public dcGndt As New BindingSource

  'Richiesto da Progettazione Windows Form

  Public bClose As Boolean = False

  Public Overridable Sub FRMORGNDT_Load(ByVal sender As System.Object, _
                             ByVal e As System.EventArgs) _
                              Handles MyBase.Load
    Dim drAnagra As DataRow = Nothing
    Dim strXxDb As String = ""
    Dim ldtLottox As New DataTable()

    Try
      ' Controls are initialised first, because every later step changes their state or text.
      InitControls()

      ' All header fields are display-only in both layouts; only the grid can ever be edited.
      edTaglia.Enabled = False
      edFase.Enabled = False
      edLotto.Enabled = False
      edLottox.Enabled = False
      edCommeca.Enabled = False
      edCliente.Enabled = False
      edImpegno.Enabled = False
      edQtaass.Enabled = False
      edDisp.Enabled = False
      edCoddest.Enabled = False
      edAndescr1.Enabled = False
      edAndescr2.Enabled = False
      edAnindir.Enabled = False
      edAncitta.Enabled = False
      edAnprov.Enabled = False
      edCoddest2.Enabled = False
      edDdindir.Enabled = False
      edDdcitta.Enabled = False
      edDdprov.Enabled = False

      ' If opening fails, the form closes before anything reads TTMOPERNP.
      If Not oCleGnnp.GndtApri(DittaCorrente, dsGndt) Then
        Me.Close()
        Exit Sub
      End If

      If oCleGnnp.strGndtCodart = "" Then
        ' Every read below uses Rows(0), so an empty table has to stop loading here.
        If dsGndt.Tables("TTMOPERNP").Rows.Count = 0 Then
          oApp.MsgBoxErr(oApp.Tr(Me, 128726145607513330, "Nessuna quantità assegnata."))
          bClose = True
          Exit Sub
        End If
        lbImpegno.Text = oApp.Tr(Me, 130421126684742902, "Impegno n°")
        ' With lGndtNumdoc 125 and a blank series the text is "125"; with series "A" it is
        ' "125/A". " del " and the short date of the first row are then appended.
        If Trim(oCleGnnp.strGndtSerie) = "" Then
          edImpegno.Text = NTSCStr(oCleGnnp.lGndtNumdoc)
        Else
          edImpegno.Text = NTSCStr(oCleGnnp.lGndtNumdoc) + "/" + NTSCStr(oCleGnnp.strGndtSerie)
        End If
        edImpegno.Text = edImpegno.Text + " del " + _
          NTSCDate(dsGndt.Tables("TTMOPERNP").Rows(0).Item("mn_datord")).ToShortDateString
        lbCliente.Text = oApp.Tr(Me, 130421126327086652, "Cliente:")
        edCliente.Text = NTSCStr(dsGndt.Tables("TTMOPERNP").Rows(0).Item("mn_conto")) + " - " + _
        NTSCStr(dsGndt.Tables("TTMOPERNP").Rows(0).Item("mn_descr1"))

        ' The customer record is looked up only for a nonzero account; any blank field in it
        ' leaves the matching textbox unchanged.
        If NTSCInt(dsGndt.Tables("TTMOPERNP").Rows(0).Item("mn_conto")) <> 0 Then
          edCoddest.Text = NTSCStr(dsGndt.Tables("TTMOPERNP").Rows(0).Item("mn_coddest"))
          oCleGnnp.GetAnagra(NTSCStr(dsGndt.Tables("TTMOPERNP").Rows(0).Item("mn_conto")), drAnagra)
          If Not drAnagra Is Nothing Then
            If Trim(NTSCStr(drAnagra("an_descr1"))) <> "" Then
              edAndescr1.Text = Trim(NTSCStr(drAnagra("an_descr1")))
            End If
            If Trim(NTSCStr(drAnagra("an_descr2"))) <> "" Then
              edAndescr2.Text = Trim(NTSCStr(drAnagra("an_descr2")))
            End If
            If Trim(NTSCStr(drAnagra("an_indir"))) <> "" Then
              edAnindir.Text = Trim(NTSCStr(drAnagra("an_indir")))
            End If
            If Trim(NTSCStr(drAnagra("an_citta"))) <> "" Then
              edAncitta.Text = Trim(NTSCStr(drAnagra("an_citta")))
            End If
            If Trim(NTSCStr(drAnagra("an_prov"))) <> "" Then
              edAnprov.Text = Trim(NTSCStr(drAnagra("an_prov")))
            End If
          End If
        End If

        ' The destination lookup reuses drAnagra and is keyed by both mn_conto and mn_coddest.
        ' edCoddest is set again here, so the name is appended to a fresh code, not to a previous
        ' value.
        If NTSCInt(dsGndt.Tables("TTMOPERNP").Rows(0).Item("mn_coddest")) <> 0 Then
          edCoddest.Text = NTSCStr(dsGndt.Tables("TTMOPERNP").Rows(0).Item("mn_coddest"))
          oCleGnnp.GetDestDiv(NTSCStr(dsGndt.Tables("TTMOPERNP").Rows(0).Item("mn_conto")), NTSCStr(dsGndt.Tables("TTMOPERNP").Rows(0).Item("mn_coddest")), drAnagra)
          If Not drAnagra Is Nothing Then
            edCoddest.Text = edCoddest.Text + " - " + Trim(NTSCStr(drAnagra("dd_nomdest")))
            If Trim(NTSCStr(drAnagra("dd_nomdest2"))) <> "" Then
              edCoddest2.Text = Trim(NTSCStr(drAnagra("dd_nomdest2")))
            End If
            If Trim(NTSCStr(drAnagra("dd_inddest"))) <> "" Then
              edDdindir.Text = Trim(NTSCStr(drAnagra("dd_inddest")))
            End If
            If Trim(NTSCStr(drAnagra("dd_locdest"))) <> "" Then
              edDdcitta.Text = Trim(NTSCStr(drAnagra("dd_locdest")))
            End If
            If Trim(NTSCStr(drAnagra("dd_prodest"))) <> "" Then
              edDdprov.Text = Trim(NTSCStr(drAnagra("dd_prodest")))
            End If
          End If
        End If
        lbDisp.Visible = False
        edDisp.Visible = False
        lbQtaass.Visible = False
        edQtaass.Visible = False

        ' This layout is view only: the grid rejects updates and the save and restore buttons are
        ' disabled, so Salva runs only when the form closes.
        grvGndt.NTSAllowUpdate = False
        mn_mmquant.Enabled = False
        mn_mmcolli.Enabled = False
        GctlSetVisEnab(mn_riga, True)
        mn_mmflevas.Enabled = False
        mn_conto.Visible = False
        mn_descr.Visible = False
        Me.Text = oApp.Tr(Me, 130421125239899152, "Dettaglio righe impegni clienti")
        mn_numord.Visible = False
        mn_serie.Visible = False
        mn_datord.Visible = False

        tlbSalva.Enabled = False
        tlbRipristina.Enabled = False

        lbCommeca.Visible = False
        edCommeca.Visible = False
        lbXx_Commeca.Visible = False

        lbLotto.Visible = False
        edLotto.Visible = False
        edLottox.Visible = False
        lbXx_Lotto.Visible = False

        lbFase.Visible = False
        edFase.Visible = False
        lbXx_Fase.Visible = False

        lbTaglia.Visible = False
        edTaglia.Visible = False
        lbXx_Taglia.Visible = False


      Else
        ' ricerca articoli
        If dsGndt.Tables("TTMOPERNP").Rows.Count = 0 Then
          ' Same empty-table guard as the other branch, for the article layout.
          oApp.MsgBoxErr(oApp.Tr(Me, 128726146179592173, "Nessuna quantità assegnata."))
          bClose = True
          Exit Sub
        End If

        lbImpegno.Text = oApp.Tr(Me, 130421126796930402, "Cod. articolo:")
        edImpegno.Text = oCleGnnp.strGndtCodart
        lbCliente.Text = oApp.Tr(Me, 130421126450055402, "Descrizione:")
        edCliente.Text = NTSCStr(dsGndt.Tables("TTMOPERNP").Rows(0).Item("mn_descr"))
        edDisp.Text = NTSCStr(oCleGnnp.dGndtDispon)
        GctlSetVisEnab(lbDisp, True)
        GctlSetVisEnab(edDisp, True)
        GctlSetVisEnab(lbQtaass, True)
        GctlSetVisEnab(edQtaass, True)
        edQtaass.Text = NTSCStr(oCleGnnp.dGndtQtaass)
        ' In the article layout the grid takes updates, and each row update goes through
        ' grvGndt_NTSBeforeRowUpdate and Salva.
        grvGndt.NTSAllowUpdate = True
        GctlSetVisEnab(mn_mmquant, False)
        GctlSetVisEnab(mn_mmcolli, False)
        mn_riga.Visible = False
        GctlSetVisEnab(mn_mmflevas, False)
        mn_codart.Visible = False
        mn_descr.Visible = False
        Me.Text = oApp.Tr(Me, 130421125345680402, "Modifica proposta di evasione articolo")
        GctlSetVisEnab(mn_numord, True)
        GctlSetVisEnab(mn_serie, True)
        GctlSetVisEnab(mn_datord, True)

        GctlSetVisEnab(tlbSalva, False)
        GctlSetVisEnab(tlbRipristina, False)

        lbAndescr1.Visible = False
        edAndescr1.Visible = False
        edAndescr2.Visible = False
        lbAnindir.Visible = False
        edAnindir.Visible = False
        lbAncitta.Visible = False
        edAncitta.Visible = False
        lbAnprov.Visible = False
        edAnprov.Visible = False
        edCoddest2.Visible = False
        lbCoddest.Visible = False
        edDdindir.Visible = False
        lbDdcitta.Visible = False
        edDdcitta.Visible = False
        lbDdprov.Visible = False
        edDdprov.Visible = False
        edCoddest.Visible = False
        lbDdindir.Visible = False

        ' Each code is validated in the same way (commessa, then lotto, fase and taglia): on
        ' success strXxDb carries the description shown in the label; on failure the field resets
        ' to "0" and the label is cleared.
        edCommeca.Text = NTSCStr(oCleGnnp.lGndtCommeca)
        If Not oCleGnnp.edCommeca_Validated(NTSCInt(edCommeca.Text), strXxDb) Then
          edCommeca.Text = "0"
          lbXx_Commeca.Text = ""
        Else
          lbXx_Commeca.Text = strXxDb
        End If

        edLotto.Text = NTSCStr(oCleGnnp.lGndtLotto)
        ' The lotto check also receives the article code and fills ldtLottox, whose first row
        ' supplies alo_lottox.
        If Not oMenu.ValCodiceDb(NTSCInt(edLotto.Text).ToString, _
          DittaCorrente, _
          "ANALOTTI", _
          "N", strXxDb, _
          ldtLottox, _
          oCleGnnp.strGndtCodart, "", "") Then
          edLotto.Text = "0"
          lbXx_Lotto.Text = ""
          edLottox.Text = ""
        Else
          lbXx_Lotto.Text = strXxDb
          ' A valid lotto with no returned rows still leaves edLottox empty.
          If ldtLottox.Rows.Count > 0 Then
            edLottox.Text = NTSCStr(ldtLottox.Rows(0).Item("alo_lottox"))
          Else
            edLottox.Text = ""
          End If
        End If

        edFase.Text = NTSCStr(oCleGnnp.nGndtFase)
        If Not oCleGnnp.edFase_Validated(NTSCInt(edFase.Text), strXxDb) Then
          edFase.Text = "0"
          lbXx_Fase.Text = ""
        Else
          lbXx_Fase.Text = strXxDb
        End If

        edTaglia.Text = NTSCStr(oCleGnnp.nGndtTaglia)
        If Not oCleGnnp.edTaglia_Validated(NTSCInt(edTaglia.Text), strXxDb) Then
          edTaglia.Text = "0"
          lbXx_Taglia.Text = ""
        Else
          lbXx_Taglia.Text = strXxDb
        End If

      End If

      ' Binding happens only after the layout has been set, whichever branch ran; inserting and
      ' deleting rows is off in both layouts.
      dcGndt.DataSource = dsGndt.Tables("TTMOPERNP")
      grGndt.DataSource = dcGndt
      grvGndt.NTSAllowInsert = False
      grvGndt.NTSAllowDelete = False
      GctlSetRoules()
      Me.Cursor = Cursors.Default
    Catch ex As Exception
      ' The cursor is reset before the error is reported, so the wait cursor does not stay on
      ' behind the error dialog.
      Me.Cursor = Cursors.Default
      CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
    End Try

  End Sub

  Public Overridable Sub FRMORGNDT_FormClosed(ByVal sender As System.Object, _
                                   ByVal e As System.Windows.Forms.FormClosedEventArgs) _
                                   Handles MyBase.FormClosed
    Try
      ' Any errors raised while disposing are swallowed, so closing never fails at this point.
      dcGndt.Dispose()
      dsGndt.Dispose()
    Catch
    End Try
  End Sub

  Public Overridable Sub FRMORGNDT_FormClosing(ByVal sender As System.Object, _
                                    ByVal e As System.Windows.Forms.FormClosingEventArgs) _
                                    Handles Me.FormClosing
    ' Every close goes through Salva, including the one started by tlbEsci; if Salva returns False
    ' the close is cancelled.
    If Not Salva() Then
      e.Cancel = True
      Exit Sub
    End If

  End Sub

  Public Overridable Sub tlbSalva_ItemClick(ByVal sender As System.Object, _
                                 ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
                                 Handles tlbSalva.ItemClick
    Try
      Salva()
    Catch ex As Exception
      CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
    End Try
  End Sub

  Public Overridable Sub tlbRipristina_ItemClick(ByVal sender As System.Object, _
                                      ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
                                      Handles tlbRipristina.ItemClick
    Try

      ' If the grid refuses to restore, nothing is reset. Otherwise GndtRipristina gets the
      ' current position and filter, so it acts on the row the user is looking at.
      If Not grvGndt.NTSRipristinaRigaCorrenteBefore(dcGndt, True) Then Exit Sub
      oCleGnnp.GndtRipristina(dcGndt.Position, dcGndt.Filter)
      grvGndt.NTSRipristinaRigaCorrenteAfter()

    Catch ex As Exception
      CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
    End Try
  End Sub

  Public Overridable Sub tlbGuida_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbGuida.ItemClick
    ' Help is opened by simulating the F1 key.
    SendKeys.Send("{F1}")
  End Sub

  Public Overridable Sub tlbEsci_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbEsci.ItemClick

    ' Close raises FormClosing, which runs Salva before the form can go away.
    Close()

  End Sub

  Public Overridable Sub grvGndt_NTSBeforeRowUpdate(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowAllowEventArgs) Handles grvGndt.NTSBeforeRowUpdate

    Try
      ' A failed save blocks the row update, so the edited grid row stays pending.
      If Not Salva() Then
        e.Allow = False
      End If
    Catch ex As Exception
      CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
    End Try
  End Sub

  <System.Diagnostics.DebuggerNonUserCode()> _
  Public Sub New()
  End Sub

  'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
  <System.Diagnostics.DebuggerNonUserCode()> _
  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    ' The components container is disposed only when disposing explicitly, and only if the
    ' designer created one.
    If disposing AndAlso components IsNot Nothing Then
      components.Dispose()
    End If
    MyBase.Dispose(disposing)
  End Sub

End Class
