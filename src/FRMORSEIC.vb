' Collects the criteria for selecting commitments to process and hands them to a shared entity,
' which builds the selection query from them. Callers run Init first, which builds the controls,
' then InitEntity, which attaches the entity; Load then sets up the controls, resets the entity's
' selection fields and fills in default values. The paired "all / some" option buttons enable or
' lock their input fields and reset them to full ranges, so the texts read on confirm are always
' usable. Confirming validates the ranges, passes every criterion to ComponiQuerySeic, sets bOk
' and closes the form. The two alternative selection buttons store extra data on the same entity
' and then reuse the confirm path.
Partial Public Class FRMORSEIC
    Inherits FRM__CHIL

    ''' <summary>
    ''' Call parameters handed in by Init and kept for the life of the form.
    ''' </summary>
    Public oCallParams As CLE__CLDP
    ''' <summary>
    ''' Set to False on Load and to True only after ComponiQuerySeic returns without error, so code
    ''' holding the form can tell a confirmed selection from a cancel after it closes.
    ''' </summary>
    Public bOk As Boolean
    ''' <summary>
    ''' Entity attached by InitEntity: the handlers use it for code validation, it receives the
    ''' composed query, and the same instance is passed to FRMORSENU so that dialog's results land
    ''' where this form reads them.
    ''' </summary>
    Public oCleGnnp As CLEORGNNP

    ' Init builds the controls; without this constructor the compiler's own would build them too.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
    End Sub

    ''' <summary>
    ''' InitializeComponent runs here rather than in the constructor, so Init must be called before
    ''' the form is shown. An empty Ditta falls back to oApp.Ditta, so Ditta "" makes DittaCorrente
    ''' equal the application's current company. The function always returns True.
    ''' </summary>
    Public Overloads Function Init(ByRef Menu As CLE__MENU, ByRef Param As CLE__CLDP, Optional ByVal Ditta As String = "", Optional ByRef SharedControls As CLE__EVNT = Nothing) As Boolean
        oMenu = Menu
        oApp = oMenu.App
        oCallParams = Param
        If Ditta <> "" Then DittaCorrente = Ditta Else DittaCorrente = oApp.Ditta
        GctlTipoDoc = ""

        InitializeComponent()
        'Impostazione delle dimensioni minime della form
        Me.MinimumSize = Me.Size
        Return True
    End Function

    'Aggancio all'entity
    Public Overridable Overloads Sub InitEntity(ByRef cleGnnp As CLEORGNNP)
        ' oCleGnnp must be set before Load runs, because Load writes to it straight away.
        oCleGnnp = cleGnnp
        ' Each call adds another subscription, so calling InitEntity twice would make
        ' GestisciEventiEntity run twice per event.
        AddHandler oCleGnnp.RemoteEvent, AddressOf GestisciEventiEntity
    End Sub

    'Inizializzazione dei controlli sulla form
    Public Overridable Sub InitControls()
        ' Begins a bracket of control setup that the call after the Try closes; that closing call
        ' lies outside the Try, so it still runs when one of the settings throws.
        InitControlsBeginEndInit(Me, False)
        Try
            ' The series field gets the same length limit CLN__STD.SerieMaxLen that
            ' edSerie_ValidatedAndChanged later applies through TestSerieMaxLen.
            edSerie.NTSSetParam(oMenu, oApp.Tr(Me, 128720205494034653, "Serie impegni:"), CLN__STD.SerieMaxLen)
            edADataCons.NTSSetParam(oMenu, oApp.Tr(Me, 128720205494190907, "Fino a data consegna:"), False)
            edMaxnumord.NTSSetParam(oMenu, oApp.Tr(Me, 128720205494659669, "Consid. max num.ord.:"), "0", 4, 1, 9999)
            edCodmaga.NTSSetParamTabe(oMenu, oApp.Tr(Me, 128720205494972177, "Magazzino riga:"), 200)

            ' The three commitment kinds are passed to ComponiQuerySeic in the order opImp0,
            ' opImp1, opImp2, so this order of controls matters there and not here.
            opImp2.NTSSetParam(oMenu, oApp.Tr(Me, 128720205495128431, "Impegni di produzione"), "S")
            opImp1.NTSSetParam(oMenu, oApp.Tr(Me, 128720205495284685, "Impegni trasferimento"), "S")
            opImp0.NTSSetParam(oMenu, oApp.Tr(Me, 128733971439593595, "Impegni clienti"), "S")
            ' The four priority options reach ComponiQuerySeic in the order data, cliente, numero,
            ' affidabilità, which differs from the order they are set up here.
            opPriorAffidab.NTSSetParam(oMenu, oApp.Tr(Me, 128720205495440939, "Affidabilità cliente"), "S")
            opPriorNumero.NTSSetParam(oMenu, oApp.Tr(Me, 128720205495597193, "Data Ordine "), "S")
            opPriorCliente.NTSSetParam(oMenu, oApp.Tr(Me, 128720205495753447, "Codice Cliente "), "S")
            opPriorData.NTSSetParam(oMenu, oApp.Tr(Me, 128720205495909701, "Data di consegna"), "S")

            edCommecafin.NTSSetParamTabe(oMenu, oApp.Tr(Me, 128720205496222209, "a commessa"), 10)
            edCommecaini.NTSSetParamTabe(oMenu, oApp.Tr(Me, 128720205496378463, "Da commessa"), 10)
            ckTutto.NTSSetParam(oMenu, oApp.Tr(Me, 128720205496534717, "Solo Note di prelievo vistate"), "S", "N")
            edAlcliente.NTSSetParamTabe(oMenu, oApp.Tr(Me, 128720205496690971, "al cliente"), 4)
            edDalcliente.NTSSetParamTabe(oMenu, oApp.Tr(Me, 128720205496847225, "dal cliente"), 4)
            opAlcuniClienti.NTSSetParam(oMenu, oApp.Tr(Me, 128720205497159733, "Dal cliente"), "S")
            opTuttiClienti.NTSSetParam(oMenu, oApp.Tr(Me, 128733971566787607, "Tutti"), "S")
            edAlladata.NTSSetParam(oMenu, oApp.Tr(Me, 128720205497315987, "alla data"), True)
            edDalladata.NTSSetParam(oMenu, oApp.Tr(Me, 128720205497472241, "dalla data"), True)
            opAlcuneDate.NTSSetParam(oMenu, oApp.Tr(Me, 128720205497784749, "Dalla data"), "S")
            opTutteDate.NTSSetParam(oMenu, oApp.Tr(Me, 128720205497941003, "Qualsiasi"), "S")
            edCodcage.NTSSetParamTabe(oMenu, oApp.Tr(Me, 128720205498097257, "Agente"), 69)
            opAlcuniAgenti.NTSSetParam(oMenu, oApp.Tr(Me, 128720205498253511, "Agente"), "S")
            opTuttiAgenti.NTSSetParam(oMenu, oApp.Tr(Me, 128720205498409765, "Tutti"), "S")
            edCodzona.NTSSetParamTabe(oMenu, oApp.Tr(Me, 128720205498566019, "Zona"), 306)
            opAlcuneZone.NTSSetParam(oMenu, oApp.Tr(Me, 128720205498722273, "Zona"), "S")
            opTutteZone.NTSSetParam(oMenu, oApp.Tr(Me, 128720205498878527, "Tutti"), "S")
            edTipobf.NTSSetParamTabe(oMenu, oApp.Tr(Me, 128720205499034781, "tipo bolla/fattura"), 283)
            opAlcuneBolle.NTSSetParam(oMenu, oApp.Tr(Me, 128720205499191035, "Bolla/fattura"), "S")
            opTutteBolle.NTSSetParam(oMenu, oApp.Tr(Me, 128733971673824337, "Tutte"), "S")

            ckConf.NTSSetParam(oMenu, oApp.Tr(Me, 128720205499347289, "Considera 'Solo a saldo' su ord."), "S", "N")
            ckConssoloasa.NTSSetParam(oMenu, oApp.Tr(Me, 128720205499503543, "Solo Note di prelievo vistate"), "S", "N")

            ' The script hook runs only after every control is configured, and it sits inside the
            ' Try, so a script error is reported and setup still ends normally.
            NTSScriptExec("InitControls", Me, Nothing)
        Catch ex As Exception
            CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
        InitControlsBeginEndInit(Me, True)
    End Sub

    ''' <summary>
    ''' Controls are configured here on load rather than in Init. If InitEntity has not been called,
    ''' oCleGnnp is Nothing, and the first write to it throws; the error is reported and the
    ''' defaults below are never filled in.
    ''' </summary>
    Public Overridable Sub FRMORSEIC_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try
            InitControls()
            bOk = False
            ' Clears the query, priority and warehouse left on the entity by any earlier run, so a
            ' cancelled dialog never passes stale selection data back.
            oCleGnnp.strSeicQuery = ""
            oCleGnnp.nSeicPriorita = 0
            oCleGnnp.nSeicMagaz = 0
            ' The confirmation type comes from the business settings, with "R" as the fallback
            ' when the option is not set.
            oCleGnnp.strTipoConferma = oMenu.GetSettingBus("Bsorgnnp", "OPZIONI", ".", "TipoConferma", "R", " ", "R")
            oCleGnnp.LeggiDatiDitta(DittaCorrente)
            ' Defaults give the widest selection: delivery up to today, warehouse 1, job range 0
            ' to 999999999 and series "*".
            edADataCons.Text = Now.ToShortDateString
            edCodmaga.Text = "1"
            edMaxnumord.Text = "9999" 'Non limitato
            edCommecaini.Text = "0"
            edCommecafin.Text = "999999999"
            edSerie.Text = "*"
            oCleGnnp.bDaSelezioneArticoli = False
            ' The instance id read here is the one cmdSeleziona_Click resets and hands to
            ' FRMORSENU.
            oCleGnnp.lIITTOltomo = oMenu.GetTblInstId("TTOLTOMO", False)
            ' The setting is read as a string and converted with CBool, so "0" (also the fallback)
            ' gives False and leaves the info label unchanged, while a nonzero number gives True.
            If CBool(oMenu.GetSettingBus("BSORGNNP", "OPZIONI", ".", "ElaboraClientiBloccati", "0", ".", "0")) Then
                lbInfo.Text = oApp.Tr(Me, 129490772835223667, "Saranno trattati solo gli Impegni non bloccati e/o sospesi intestati a soggetti per i quali è indicato il codice pagamento nelle rispettive anagrafiche .")
            End If
            ' These calls run after the hard-coded defaults above, so any value they apply
            ' replaces those defaults.
            Me.GctlSetRoules()
            Me.GctlApplicaDefaultValue(False)
        Catch ex As Exception
            CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Validating the last control comes first so that a value still being typed passes through its
    ''' ValidatedAndChanged handler before the texts are read.
    ''' </summary>
    Public Overridable Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        Try
            ValidaLastControl()
            ' When the entity rejects the ranges the form stays open and bOk stays False.
            If Not oCleGnnp.CheckSelection(edDalcliente.Text, edAlcliente.Text, edDalladata.Text, edAlladata.Text, edCommecaini.Text, edCommecafin.Text) Then Exit Sub
            ' Every filter goes through even when its "all" option is set, because the option
            ' handlers keep the disabled fields at neutral values, for example customers 0 to
            ' 999999999.
            oCleGnnp.ComponiQuerySeic(edADataCons.Text, edCodmaga.Text, edSerie.Text, _
                                      ckTutto.Checked, opTuttiClienti.Checked, edDalcliente.Text, edAlcliente.Text, _
                                      opTutteDate.Checked, edDalladata.Text, edAlladata.Text, _
                                      opTutteBolle.Checked, edTipobf.Text, _
                                      opTuttiAgenti.Checked, edCodcage.Text, _
                                      opTutteZone.Checked, edCodzona.Text, _
                                      ckConf.Checked, edCommecaini.Text, edCommecafin.Text, _
                                      opImp0.Checked, opImp1.Checked, opImp2.Checked, ckConssoloasa.Checked, _
                                      edMaxnumord.Text, opPriorData.Checked, opPriorCliente.Checked, opPriorNumero.Checked, opPriorAffidab.Checked)
            ' This is reached only if ComponiQuerySeic did not throw. On an exception the error is
            ' reported, the form stays open and bOk keeps its value.
            bOk = True
            Me.Close()
        Catch ex As Exception
            CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Closing here leaves bOk at the False set on Load, which marks the dialog as cancelled.
    ''' </summary>
    Public Overridable Sub cmdAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAnnulla.Click
        Try
            Me.Close()
        Catch ex As Exception
            CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub


    ''' <summary>
    ''' The entity looks up the agent code and returns its description in StrOut. A rejected code
    ''' puts back the previous value from OldEditValue instead of keeping the bad one. The Nothing
    ''' check skips validation for events that fire before InitEntity.
    ''' </summary>
    Public Overridable Sub edCodcage_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edCodcage.ValidatedAndChanged
        Dim StrOut As String = ""
        Try
            If oCleGnnp Is Nothing Then Exit Sub
            If Not oCleGnnp.edCodcage_Validated(CLN__STD.NTSCInt(edCodcage.Text), StrOut) Then
                edCodcage.Text = CLN__STD.NTSCStr(edCodcage.OldEditValue)
            Else
                lbXx_Codcage.Text = StrOut
            End If
        Catch ex As Exception
            CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub
    ''' <summary>
    ''' Same pattern as the agent field: a rejected type falls back to OldEditValue, and an accepted
    ''' one shows its description.
    ''' </summary>
    Public Overridable Sub edTipobf_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTipobf.ValidatedAndChanged
        Dim StrOut As String = ""
        Try
            If oCleGnnp Is Nothing Then Exit Sub
            If Not oCleGnnp.edTipoBf_Validated(CLN__STD.NTSCInt(edTipobf.Text), StrOut) Then
                edTipobf.Text = CLN__STD.NTSCStr(edTipobf.OldEditValue)
            Else
                lbXx_Tipobf.Text = StrOut
            End If
        Catch ex As Exception
            CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub
    ''' <summary>
    ''' Same pattern for the zone code and its description label.
    ''' </summary>
    Public Overridable Sub edCodzona_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edCodzona.ValidatedAndChanged
        Dim StrOut As String = ""
        Try
            If oCleGnnp Is Nothing Then Exit Sub
            If Not oCleGnnp.edCodzona_Validated(CLN__STD.NTSCInt(edCodzona.Text), StrOut) Then
                edCodzona.Text = CLN__STD.NTSCStr(edCodzona.OldEditValue)
            Else
                lbXx_Codzona.Text = StrOut
            End If
        Catch ex As Exception
            CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Normalises the series: TestSerieMaxLen cuts it to the allowed length, an empty value becomes
    ''' the wildcard "*", and anything else is upper-cased, so "ab" becomes "AB".
    ''' </summary>
    Public Overridable Sub edSerie_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edSerie.ValidatedAndChanged
        Dim strSerie As String = ""
        Try
            strSerie = CLN__STD.TestSerieMaxLen(edSerie.Text, False)
            If strSerie <> edSerie.Text Then edSerie.Text = strSerie
            If edSerie.Text = "" Then edSerie.Text = "*" Else edSerie.Text = UCase(edSerie.Text)

        Catch ex As Exception
            CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' A nonzero starting job is copied to the end field, so typing 25 gives the single-job range
    ''' 25 to 25. A value of 0 leaves the end untouched.
    ''' </summary>
    Public Overridable Sub edCommecaini_ValidatedAndChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles edCommecaini.ValidatedAndChanged
        Try
            If CLN__STD.NTSCInt(edCommecaini.Text) <> 0 Then edCommecafin.Text = edCommecaini.Text
        Catch ex As Exception
            CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub
    ''' <summary>
    ''' Same shortcut for customers: a nonzero starting customer narrows the range to that one
    ''' customer.
    ''' </summary>
    Public Overridable Sub edDalcliente_ValidatedAndChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles edDalcliente.ValidatedAndChanged
        Try
            If CLN__STD.NTSCInt(edDalcliente.Text) <> 0 Then edAlcliente.Text = edDalcliente.Text
        Catch ex As Exception
            CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' When checked, every filter group is forced to its "all" option and locked, and the job range
    ''' is reset to 0 to 999999999. Unchecking re-enables the groups but does not restore earlier
    ''' choices.
    ''' </summary>
    Public Overridable Sub ckTutto_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ckTutto.CheckedChanged
        Try
            If ckTutto.Checked Then
                frData.Enabled = False
                frTipoBolla.Enabled = False
                frClienti.Enabled = False
                frAgente.Enabled = False
                frZona.Enabled = False
                ' Setting these options fires their own CheckedChanged handlers, which clear and
                ' disable the matching input fields.
                opTuttiClienti.Checked = True
                opTutteBolle.Checked = True
                opTuttiAgenti.Checked = True
                opTutteZone.Checked = True
                opTutteDate.Checked = True
                opTuttiClienti.Enabled = False
                opTutteBolle.Enabled = False
                opTuttiAgenti.Enabled = False
                opTutteZone.Enabled = False
                opTutteDate.Enabled = False
                opAlcuniClienti.Enabled = False
                opAlcuneBolle.Enabled = False
                opAlcuniAgenti.Enabled = False
                opAlcuneZone.Enabled = False
                opAlcuneDate.Enabled = False
                lbADataCons.Enabled = False
                lbAlcliente.Enabled = False
                lbAlladata.Enabled = False
                ' ckConf is cleared in both branches, so toggling ckTutto always leaves it
                ' unchecked.
                ckConf.Checked = False
                ckConf.Enabled = False
                lbCommecaini.Enabled = False
                lbCommecafin.Enabled = False
                edCommecaini.Text = "0"
                edCommecafin.Text = "999999999"
                edCommecaini.Enabled = False
                edCommecafin.Enabled = False
            Else
                frData.Enabled = True
                frTipoBolla.Enabled = True
                frClienti.Enabled = True
                frAgente.Enabled = True
                frZona.Enabled = True
                opTuttiClienti.Enabled = True
                opTutteBolle.Enabled = True
                opTuttiAgenti.Enabled = True
                opTutteDate.Enabled = True
                opTutteZone.Enabled = True
                opAlcuniClienti.Enabled = True
                opAlcuneBolle.Enabled = True
                opAlcuniAgenti.Enabled = True
                opAlcuneZone.Enabled = True
                opAlcuneDate.Enabled = True
                lbADataCons.Enabled = True
                lbAlcliente.Enabled = True
                lbAlladata.Enabled = True
                ckConf.Checked = False
                ckConf.Enabled = True
                lbCommecaini.Enabled = True
                lbCommecafin.Enabled = True
                edCommecaini.Enabled = True
                edCommecafin.Enabled = True
            End If
        Catch ex As Exception
            CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Each option handler acts only on the button that becomes checked. The paired button's
    ''' handler covers the other direction, so the type code always restarts from "0" with an empty
    ''' description.
    ''' </summary>
    Public Overridable Sub opAlcuneBolle_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles opAlcuneBolle.CheckedChanged
        Try
            If opAlcuneBolle.Checked Then
                edTipobf.Enabled = True
                edTipobf.Text = "0"
                lbXx_Tipobf.Text = ""
            End If
        Catch ex As Exception
            CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Resets the type code to "0" before locking the field, so a code typed earlier is not passed
    ''' on when all types are chosen.
    ''' </summary>
    Public Overridable Sub opTutteBolle_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles opTutteBolle.CheckedChanged
        Try
            If opTutteBolle.Checked Then
                edTipobf.Text = "0"
                lbXx_Tipobf.Text = ""
                edTipobf.Enabled = False
            End If
        Catch ex As Exception
            CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Choosing a date range proposes the current month so far, from its first day to today.
    ''' </summary>
    Public Overridable Sub opAlcuneDate_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles opAlcuneDate.CheckedChanged
        Try
            If opAlcuneDate.Checked Then
                edDalladata.Enabled = True
                edAlladata.Enabled = True
                lbAlladata.Enabled = True
                ' Builds a day-first text with a two-digit month, so month 3 gives "01/03/"
                ' followed by the year, then converts it through IntSetDate and NTSCDate back into
                ' text.
                edDalladata.Text = CLN__STD.NTSCStr(CLN__STD.NTSCDate(CLN__STD.IntSetDate("01/" & Strings.Right("00" & CStr(Month(Now)), 2) & "/" & CStr(Year(Now)))))
                edAlladata.Text = CLN__STD.NTSCDate(Now).ToShortDateString
            End If
        Catch ex As Exception
            CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Empty date texts are what ComponiQuerySeic receives alongside the set opTutteDate flag.
    ''' </summary>
    Public Overridable Sub opTutteDate_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles opTutteDate.CheckedChanged
        Try
            If opTutteDate.Checked Then
                edDalladata.Text = ""
                edAlladata.Text = ""
                edDalladata.Enabled = False
                edAlladata.Enabled = False
                lbAlladata.Enabled = False
            End If
        Catch ex As Exception
            CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as the document type: the zone restarts at "0" with an empty description.
    ''' </summary>
    Public Overridable Sub opAlcuneZone_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles opAlcuneZone.CheckedChanged
        Try
            If opAlcuneZone.Checked Then
                edCodzona.Enabled = True
                edCodzona.Text = "0"
                lbXx_Codzona.Text = ""
            End If
        Catch ex As Exception
            CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' The zone is reset before the field is locked, so no earlier code is passed on.
    ''' </summary>
    Public Overridable Sub opTutteZone_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles opTutteZone.CheckedChanged
        Try
            If opTutteZone.Checked Then
                edCodzona.Text = "0"
                lbXx_Codzona.Text = ""
                edCodzona.Enabled = False
            End If
        Catch ex As Exception
            CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern for the agent code.
    ''' </summary>
    Public Overridable Sub opAlcuniAgenti_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles opAlcuniAgenti.CheckedChanged
        Try
            If opAlcuniAgenti.Checked Then
                edCodcage.Enabled = True
                edCodcage.Text = "0"
                lbXx_Codcage.Text = ""
            End If
        Catch ex As Exception
            CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' The agent is reset to "0" and locked whenever all agents are chosen.
    ''' </summary>
    Public Overridable Sub opTuttiAgenti_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles opTuttiAgenti.CheckedChanged
        Try
            If opTuttiAgenti.Checked Then
                edCodcage.Text = "0"
                lbXx_Codcage.Text = ""
                edCodcage.Enabled = False
            End If
        Catch ex As Exception
            CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Opening the customer range starts from the full range 0 to 999999999 rather than an empty
    ''' one.
    ''' </summary>
    Public Overridable Sub opAlcuniClienti_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles opAlcuniClienti.CheckedChanged
        Try
            If opAlcuniClienti.Checked Then
                edDalcliente.Enabled = True
                edAlcliente.Enabled = True
                lbAlcliente.Enabled = True
                edDalcliente.Text = "0"
                edAlcliente.Text = "999999999"
            End If
        Catch ex As Exception
            CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' The disabled fields keep the full numeric range, so CheckSelection still receives valid
    ''' numbers.
    ''' </summary>
    Public Overridable Sub opTuttiClienti_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles opTuttiClienti.CheckedChanged
        Try
            If opTuttiClienti.Checked Then
                edDalcliente.Text = "0"
                edAlcliente.Text = "999999999"
                edDalcliente.Enabled = False
                edAlcliente.Enabled = False
                lbAlcliente.Enabled = False
            End If
        Catch ex As Exception
            CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Opens FRMORSENU as a modal dialog that shares oCleGnnp, with the year, a blank series and
    ''' the freshly reset instance id preset on the entity. A nonzero year left on the entity
    ''' afterwards runs the normal confirm path. The dialog is disposed in Finally even on error.
    ''' </summary>
    Public Overridable Sub cmdSeleziona_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSeleziona.Click
        Dim FrmSenu As FRMORSENU = Nothing
        Dim oCleCldp As New CLE__CLDP
        Try
            oMenu.ResetTblInstId("TTOLTOMO", False, oCleGnnp.lIITTOltomo)
            oCleGnnp.nSenuAnno = Year(Now)
            oCleGnnp.strSenuSerie = " "
            oCleGnnp.lSenuInstid = oCleGnnp.lIITTOltomo
            FrmSenu = CType(NTSNewFormModal("FRMORSENU"), FRMORSENU)
            FrmSenu.Init(oMenu, oCleCldp, DittaCorrente, Nothing)
            FrmSenu.InitEntity(oCleGnnp)
            FrmSenu.ShowDialog()
            ' Leaving the year at 0 after the dialog closes stops the flow without confirming, and
            ' this form stays open.
            If oCleGnnp.nSenuAnno = 0 Then Exit Sub
            Me.cmdOk_Click(Me, Nothing)
        Catch ex As Exception
            CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            If Not FrmSenu Is Nothing Then FrmSenu.Dispose()
            FrmSenu = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Runs an article zoom and keeps its output as a filter on the entity. An empty result ends
    ''' without confirming, and anything else sets bDaSelezioneArticoli and goes through the confirm
    ''' path.
    ''' </summary>
    Public Overridable Sub cmdSelCodart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSelCodart.Click
        Dim oPATB As CLE__PATB = Nothing
        Try
            ' The flag is cleared first, so a zoom that returns nothing cannot leave it set from
            ' an earlier attempt.
            oCleGnnp.bDaSelezioneArticoli = False
            oPATB = New CLE__PATB
            oPATB.bVisGriglia = False
            oPATB.strTipoArticolo = "N"
            ' strIn is cleared on NTSZOOM itself just before the call, so no value from an earlier
            ' zoom carries into this one.
            NTSZOOM.strIn = "" : NTSZOOM.ZoomStrIn("ZOOMARTICO", DittaCorrente, oPATB)
            oCleGnnp.strWhereFiar = oPATB.strOut.Trim
            If Trim(oCleGnnp.strWhereFiar) = "" Then Exit Sub
            oCleGnnp.bDaSelezioneArticoli = True
            Me.cmdOk_Click(Me, Nothing)
        Catch ex As Exception
            CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' While either customer field has focus the table name is replaced with "ANAGRA_CLI", so
    ''' autocompletion offers customers; otherwise the request passes through unchanged. If an
    ''' exception is reported, no Return runs and the function returns False.
    ''' </summary>
    Public Overrides Function NTSGetDataAutocompletamento(ByVal strTabName As String, ByVal strDescr As String, ByVal IsCrmUser As Boolean, ByRef dsOut As System.Data.DataSet) As Boolean
        Try
            If edDalcliente.ContainsFocus Or edAlcliente.ContainsFocus Then
                strTabName = "ANAGRA_CLI"
            End If
            Return MyBase.NTSGetDataAutocompletamento(strTabName, strDescr, IsCrmUser, dsOut)
        Catch ex As Exception
            CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Function

End Class
