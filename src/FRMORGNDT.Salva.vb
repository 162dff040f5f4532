' Sets up and saves a detail grid of commitment rows (table TTMOPERNP), with the data logic held
' in a CLEORGNNP entity. InitControls configures toolbar images, grid columns and header editors.
' InitEntity must run before Salva, because Salva calls the entity stored in oCleGnnp for every
' save, restore and recount. Salva saves the current grid row and writes back the lot quantity,
' reloading the table when that write-back succeeds, then refreshes the assigned quantity from a
' summed query. On first activation the form closes itself when bClose is set.
Imports DevExpress.XtraEditors
Imports SytaVan.CLN__STD
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils

Partial Public Class FRMORGNDT
    Inherits FRM__CHIL

#Region " Componenti grafici "

#End Region

    ''' <summary>
    ''' Any error during setup goes to GestError instead of propagating, and the closing
    ''' InitControlsBeginEndInit call still runs afterwards.
    ''' </summary>
    Public Overridable Sub InitControls()
        Call InitControlsBeginEndInit(Me, False)
        Try

            ' Image loading has its own empty handler, so a missing image does not stop the rest
            ' of the setup.
            Try
                tlbSalva.GlyphPath = oApp.ChildImageDir + "\save.gif"
                tlbRipristina.GlyphPath = oApp.ChildImageDir + "\restore.gif"
                tlbGuida.GlyphPath = oApp.ChildImageDir + "\help.gif"
                tlbEsci.GlyphPath = oApp.ChildImageDir + "\exit.gif"
            Catch ex As Exception
            End Try
            Call Me.tlbMain.NTSSetToolTip()
            'DataGrid
            Call grvGndt.NTSSetParam(oMenu, oApp.Tr(Me, 128726040765058063, "Dettaglio righe Impegni"))
            ' Integer columns use format "0", 9 digits and range 0 to 999999999, so a value such
            ' as 1234567890 falls outside the accepted range.
            Call mn_riga.NTSSetParamNUM(oMenu, oApp.Tr(Me, 128726259949082969, "Riga"), "0", 9, 0, 999999999)
            Call mn_conto.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 128726259949239221, "Cliente"), 4)
            Call mn_descr1.NTSSetParamSTR(oMenu, oApp.Tr(Me, 128726794029677982, "Descrizione"), 50, True)
            Call mn_codart.NTSSetParamSTRTabe(oMenu, oApp.Tr(Me, 128726259949551725, "Codice art."), 1, True)
            Call mn_descr.NTSSetParamSTR(oMenu, oApp.Tr(Me, 128726794030015488, "Descr. articolo"), 40, True)

            Call mn_numord.NTSSetParamNUM(oMenu, oApp.Tr(Me, 128726259949864229, "Num. ord."), "0", 9, 0, 999999999)
            Call mn_serie.NTSSetParamSTR(oMenu, oApp.Tr(Me, 128726259950020481, "Serie"), CLN__STD.SerieMaxLen, False)
            Call mn_datord.NTSSetParamDATA(oMenu, oApp.Tr(Me, 128726259950176733, "Data ord."), True)
            Call mn_datcons.NTSSetParamDATA(oMenu, oApp.Tr(Me, 128726259950332985, "Data cons."), False)

            Call mn_quant.NTSSetParamNUM(oMenu, oApp.Tr(Me, 128726259950489237, "Q.tà ordin."), "#,##0.00", 15)
            Call mn_quaeva.NTSSetParamNUM(oMenu, oApp.Tr(Me, 128726259950645489, "Q.tà evasa"), "#,##0.00", 15)
            Call mn_quapre.NTSSetParamNUM(oMenu, oApp.Tr(Me, 128726259950801741, "Q.tà pren."), "#,##0.00", 15)
            ' Unlike the ordered, shipped and booked quantities, the two shippable columns get an
            ' explicit range of -999999999 to 999999999, so negative values are accepted here.
            Call mn_mmquant.NTSSetParamNUM(oMenu, oApp.Tr(Me, 128726259950957993, "Q.tà evadibile"), "#,##0.00", 15, -999999999, 999999999)
            ' The column stores "S" or "C" as its two checkbox states.
            Call mn_mmflevas.NTSSetParamCHK(oMenu, oApp.Tr(Me, 128726259951114245, "Evaso tot."), "S", "C")

            Call mn_colli.NTSSetParamNUM(oMenu, oApp.Tr(Me, 128726259951270497, "Colli ord."), "#,##0.00", 15)
            Call mn_coleva.NTSSetParamNUM(oMenu, oApp.Tr(Me, 128726259951426749, "Colli evasi"), "#,##0.00", 15)
            Call mn_colpre.NTSSetParamNUM(oMenu, oApp.Tr(Me, 128726259951583001, "Colli prenot."), "#,##0.00", 15)
            Call mn_mmcolli.NTSSetParamNUM(oMenu, oApp.Tr(Me, 128726259951739253, "Colli evadibili"), "#,##0.00", 15, -999999999, 999999999)

            Call mn_commeca.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 128726259951895505, "Commessa"), 10)
            ' Job and lot descriptions are length 0 and read-only, shown next to the numeric codes
            ' they describe.
            Call xx_commeca.NTSSetParamSTR(oMenu, oApp.Tr(Me, 128726828264293084, "Descr. commessa"), 0, True)
            Call xx_lottox.NTSSetParamNUM(oMenu, oApp.Tr(Me, 128726259952208009, "Lotto"), "0", 9, 0, 999999999)
            Call xx_lotto.NTSSetParamSTR(oMenu, oApp.Tr(Me, 128726828264606328, "Descr. lotto"), 0, True)

            Call mn_rigaa.NTSSetParamNUM(oMenu, oApp.Tr(Me, 128726259952520513, "Progr."), "0", 9, 0, 999999999)
            Call mn_tcindtagl.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 128726259952676765, "Taglia"), 270)
            Call mn_tctaglia.NTSSetParamSTR(oMenu, oApp.Tr(Me, 128726259952833017, "Descr. taglia"), 5, False)

            Call edQtaass.NTSSetParam(oMenu, oApp.Tr(Me, 128726259954239285, "Quantità assegnata:"), oApp.FormatQta)
            Call edDisp.NTSSetParam(oMenu, oApp.Tr(Me, 128726259954395537, "Quantità disponibile:"), oApp.FormatQta)
            Call edTaglia.NTSSetParamTabe(oMenu, oApp.Tr(Me, 128726259956114309, "Taglia"), 270)
            Call edFase.NTSSetParamTabe(oMenu, oApp.Tr(Me, 128726259956270561, "Fase"), 2)
            Call edLotto.NTSSetParam(oMenu, oApp.Tr(Me, 128726259956426813, "Lotto"), "0", 9, 0, 999999999)
            Call edLottox.NTSSetParam(oMenu, oApp.Tr(Me, 129519289933580315, "Lotto"), 50, True)
            Call edCommeca.NTSSetParamTabe(oMenu, oApp.Tr(Me, 128726259956583065, "Commessa"), 10)

            Call edCliente.NTSSetParam(oMenu, oApp.Tr(Me, 128726259956739317, "Cliente"), 0)
            Call edImpegno.NTSSetParam(oMenu, oApp.Tr(Me, 128726259956895569, "Impegno n°"), 0)

            ' Only the two shippable columns are flagged as required.
            Call mn_mmquant.NTSSetRichiesto()
            Call mn_mmcolli.NTSSetRichiesto()

            ' Any script registered for InitControls runs after the standard setup, so it sees the
            ' settings applied above.
            Call Me.NTSScriptExec("InitControls", Me, Nothing)

        Catch ex As Exception
            CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
        Call InitControlsBeginEndInit(Me, True)
    End Sub

    '-------------------------------------
    Public Overridable Sub InitEntity(ByRef cleGnnp As CLEORGNNP)

        ' The entity is kept for Salva, and its RemoteEvent goes to GestisciEventiEntity; calling
        ' this twice with the same entity adds a second handler.
        oCleGnnp = cleGnnp
        AddHandler oCleGnnp.RemoteEvent, AddressOf GestisciEventiEntity

    End Sub

    '-------------------------------------
    Public Overridable Function Salva() As Boolean

        ' dsKey is filled by GetSumTTMopernp, and dtTemp holds a snapshot of the grid table taken
        ' before saving.
        Dim dsKey As DataSet = Nothing
        Dim dtTemp As New DataTable

        Try
            ' Commits the value still being edited in the last focused control, so the save sees
            ' it.
            Call ValidaLastControl()

            ' GndtRecordIsChanged tells NTSSalvaRigaCorrente whether the row changed. Yes saves,
            ' No restores, Cancel returns False, and Abort does nothing but still returns True.
            Select Case grvGndt.NTSSalvaRigaCorrente(dcGndt, oCleGnnp.GndtRecordIsChanged, False)
                Case DialogResult.Yes
                    ' controlla che la qta non sia superiore a quella disp altrimenti faccio vedere messaggio
                    If Not GctlControllaOutNotEqual() Then
                        ' A failed quantity check stops the save before anything is written.
                        Salva = False
                        Exit Function
                    End If
                    'memorizzo anche i dati che non ha rilevato
                    dtTemp = dsGndt.Tables("TTMOPERNP").Copy
                    ' The snapshot is copied before this call, which receives job, lot, phase and
                    ' size from the header editors; a failed save returns False.
                    If Not oCleGnnp.GndtSalva(False, edCommeca.Text, edLotto.Text, edFase.Text, edTaglia.Text) Then
                        Salva = False
                        Exit Function
                    End If
                    ' aggiorna la qutanità lotto progr. nel datatable
                    If oCleGnnp.AggiornaQtaLottoSuTTMOPERNP(dtTemp.Rows(dcGndt.Position), dsGndt) Then
                        ' Only when the lot quantity write-back succeeds is the table reopened for
                        ' the current company and rebound, with grid inserts and deletes switched
                        ' off again. The snapshot row used for the write-back is picked by the
                        ' grid's current position.
                        Call oCleGnnp.GndtApri(DittaCorrente, dsGndt)
                        dcGndt.DataSource = dsGndt.Tables("TTMOPERNP")
                        grGndt.DataSource = dcGndt
                        grvGndt.NTSAllowInsert = False
                        grvGndt.NTSAllowDelete = False

                    End If
                    ' effettuo un refresh per caricare il nuovo dato
                    Call oCleGnnp.GetSumTTMopernp(NTSCStr(dsGndt.Tables("TTMOPERNP").Rows(dcGndt.Position).Item("mn_codart")), _
                    edCommeca.Text, edLotto.Text, edFase.Text, edTaglia.Text, dsKey)

                    ' No rows or a DBNull expr1 both give 0; otherwise expr1 is shown and stored.
                    ' For example, a sum of 12.5 puts its text in edQtaass and 12.5 in
                    ' dGndtQtaass.
                    If dsKey.Tables("TTMOPERNP").Rows.Count = 0 Then
                        edQtaass.Text = "0"
                        oCleGnnp.dGndtQtaass = 0
                    Else
                        If dsKey.Tables("TTMOPERNP").Rows(0).Item("expr1").Equals(DBNull.Value) Then
                            edQtaass.Text = "0"
                            oCleGnnp.dGndtQtaass = 0
                        Else
                            edQtaass.Text = NTSCStr(dsKey.Tables("TTMOPERNP").Rows(0).Item("expr1"))
                            oCleGnnp.dGndtQtaass = NTSCDec(dsKey.Tables("TTMOPERNP").Rows(0).Item("expr1"))
                        End If
                    End If

                Case DialogResult.No
                    ' Restores the current row using the grid position and its active filter.
                    Call oCleGnnp.GndtRipristina(dcGndt.Position, dcGndt.Filter)
                Case DialogResult.Cancel
                    Salva = False
                    Exit Function
                ' Abort performs no action and falls through to the success result below.
                Case DialogResult.Abort

            End Select

            ' Reached after Yes, No or Abort; every early exit above leaves the result at its
            ' default False.
            Salva = True
        Catch ex As Exception
            CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
            ' After an error is logged the result stays False.
            GoTo Exit_
        End Try
Exit_:

    End Function

    ''' <summary>
    ''' bClose is checked at the first activation, so a form flagged before then closes as soon as
    ''' it is shown.
    ''' </summary>
    Public Overridable Sub FRMORGNDT_ActivatedFirst(sender As Object, e As System.EventArgs) Handles Me.ActivatedFirst
        Try
            If bClose Then
                Me.Close()
            End If
        Catch ex As Exception
            CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub
End Class
