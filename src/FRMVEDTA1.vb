''' <summary>
''' Collects the header data for documents generated through a CLEORGNNP entity: document type,
''' series, first number, year and date, transport start date and time, carrier, who handles
''' transport, and options for picking, notes per commitment and rows with zero quantity. The caller
''' calls Init, which stores the menu, application and company and builds the controls, and then
''' InitEntity, which attaches the entity; Load reads oCleGnnp without checking it, so InitEntity
''' must come before the form is shown. Load sets up the controls, fills both combos and proposes
''' values from the entity's LegNuma and from settings remembered under BSORGNNP/RECENT. Changing
''' the type, series or year asks LegNuma again for the first number. OK checks the input, copies it
''' into the entity's Dtac fields and sets bOk to True, while Annulla resets those fields and sets
''' bOk to False.
''' </summary>
Public Class FRMVEDTA1
    Inherits FRM__CHIL

    '''--------------------------------------------------------------------------------------------------------------------
    Public oCallParams As CLE__CLDP
    ''' <summary>
    ''' Stays False unless cmdOk_Click gets past every check and copies all values into the entity;
    ''' cmdAnnulla_Click sets it to False explicitly.
    ''' </summary>
    Public bOk As Boolean
    ''' <summary>
    ''' Entity shared with the caller and assigned by InitEntity: Load reads its type and numbering,
    ''' and OK writes the chosen values back into its Dtac fields.
    ''' </summary>
    Public oCleGnnp As CLEORGNNP
    Public bDisabilitaCheckAnnoData As Boolean = False

    ' Init builds the controls; without this constructor the compiler's own would build them too.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
    End Sub

    '''--------------------------------------------------------------------------------------------------------------------
    Public Function Init(ByRef Menu As CLE__MENU, ByRef Param As CLE__CLDP, Optional ByVal Ditta As String = "", Optional ByRef SharedControls As CLE__EVNT = Nothing) As Boolean

        ' The menu must be stored first, because oApp is taken from it and every later step uses
        ' one or the other.
        oMenu = Menu
        oApp = oMenu.App

        oCallParams = Param

        ' An empty Ditta means the application's current company; DittaCorrente then drives the
        ' module masks and the company settings that are read later.
        If Ditta <> "" Then
            DittaCorrente = Ditta
        Else
            DittaCorrente = oApp.Ditta
        End If

        GctlTipoDoc = ""

        InitializeComponent()

        'La dimensione minima è quella di inizializzazione del form
        Me.MinimumSize = Me.Size

        ' Always returns True; an exception raised while the controls are built is not caught here
        ' and reaches the caller.
        Return True

    End Function
    '''--------------------------------------------------------------------------------------------------------------------
    Public Overridable Sub InitEntity(ByRef cleGnnp As CLEORGNNP)

        oCleGnnp = cleGnnp
        ' Each call adds another subscription without removing earlier ones, so calling InitEntity
        ' twice makes GestisciEventiEntity run twice per event.
        AddHandler oCleGnnp.RemoteEvent, AddressOf GestisciEventiEntity

    End Sub

    '''--------------------------------------------------------------------------------------------------------------------
    Public Overridable Sub InitControls()

        Dim ex As Exception

        ' Paired with the closing call after the Try; because any exception is caught, that
        ' closing call still runs when a setup step fails.
        InitControlsBeginEndInit(Me, False)

        Try

            ' Every check box here stores "S" when checked and "N" when not.
            Me.ckUnaNotaPerImpegno.NTSSetParam(oMenu, oApp.Tr(Me, 128711543267334953, "Genera una nota per ogni impegno"), "S", "N")
            Me.ckPickinglistdistinte.NTSSetParam(oMenu, oApp.Tr(Me, 128711543267491206, "Genera una picking list per ogni nota di prelievo generata"), "S", "N")
            Me.ckCreaPick.NTSSetParam(oMenu, oApp.Tr(Me, 128711543267647459, "Crea Picking"), "S", "N")
            Me.ckPreesist.NTSSetParam(oMenu, oApp.Tr(Me, 128711543267803712, "Usa i dati accompagnatori preesistenti sul documento di origine"), "S", "N")
            Me.ckEvadiRigheaZero.NTSSetParam(oMenu, oApp.Tr(Me, 128711543267959965, "&Scrivi sul documento anche righe con quantità evadibile = 0"), "S", "N")

            ' The bounds are given as the dates 01/01/1900 and 31/12/2099.
            Me.edOriniz.NTSSetParam(oMenu, oApp.Tr(Me, 128711543268272471, "Ora"), False, "M", NTSCDate(IntSetDate("01/01/1900")), NTSCDate(IntSetDate("31/12/2099")))
            Me.edDtiniz.NTSSetParam(oMenu, oApp.Tr(Me, 128711543268428724, "Data"), False)

            Me.edVettor.NTSSetParamTabe(oMenu, oApp.Tr(Me, 128711543268741230, "Vettore"), 304)
            Me.cbTrasp.NTSSetParam(oApp.Tr(Me, 128711543269053736, "Trasporto a cura di"))

            With Me.edSerfat
                .NTSSetParam(oMenu, oApp.Tr(Me, 128711543269366242, "N. primo documento"), SerieMaxLen, False)
            End With
            ' Nine digits, from 0 to 999999999; zero is accepted here but refused when OK is
            ' pressed.
            Me.edNumfat.NTSSetParam(oMenu, oApp.Tr(Me, 128711543269678748, "N. primo documento"), "0", 9, 0, 999999999)
            Me.edDatfat.NTSSetParam(oMenu, oApp.Tr(Me, 128711543269835001, "Data"), False)

            Me.edAnnofat.NTSSetParam(oMenu, oApp.Tr(Me, 128711543270147507, "Anno"), "0", 4, 0, 9999)
            Me.cbTipoRk.NTSSetParam(oApp.Tr(Me, 128711543270616266, "Tipo documento"))

            ' The script hook runs after the standard setup, so anything it changes overrides the
            ' values set above.
            NTSScriptExec("InitControls", Me, Nothing)

        Catch ex

            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        End Try

        InitControlsBeginEndInit(Me, True)

    End Sub

    '''-------------------------------------------------------------------------------------------------------------------
    Public Overridable Sub FRMVEDTA1_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load


        Try

            InitControls()

            ' Only a placeholder: the number proposed by LegNuma replaces it further down.
            edNumfat.Text = "1"

            ' carico le combo
            CaricaCombo()

            ' The entity's year is set to the current one and the year box shows that same value.
            oCleGnnp.nDtacEscomp = Year(Now)

            edAnnofat.Text = NTSCStr(oCleGnnp.nDtacEscomp)

            '''-----------------
            edDatfat.Text = NTSCDate(Now).ToShortDateString

            ' "B" is the default type unless the entity already carries a non-blank type, in which
            ' case that type is preselected.
            Me.cbTipoRk.SelectedValue = "B"
            If Trim(oCleGnnp.strDtacTipork) <> "" Then
                Me.cbTipoRk.SelectedValue = oCleGnnp.strDtacTipork
            End If

            ' Picking only makes sense for type "W", so both picking boxes start disabled for any
            ' other type.
            If NTSCStr(Me.cbTipoRk.SelectedValue) <> "W" Then
                Me.ckCreaPick.Enabled = False
                Me.ckPickinglistdistinte.Enabled = False
            End If

            edSerfat.Text = " "
            ' The series is first set to a single space, so LegNuma receives the selected type, a
            ' blank series and the year, and its result replaces the placeholder number.
            edNumfat.Text = NTSCStr(oCleGnnp.LegNuma(NTSCStr(Me.cbTipoRk.SelectedValue), edSerfat.Text, NTSCInt(edAnnofat.Text)))

            Me.edDtiniz.Text = NTSCDate(Now).ToShortDateString
            edVettor.Text = "0"
            ' Hours and minutes are each padded to two digits and joined with a comma: at 9:05,
            ' "00"+"9" gives "009", whose last two characters are "09", and "00"+"5" gives "05",
            ' so the box shows "09,05".
            edOriniz.Text = Right(("00" + NTSCStr(Hour(Now))), 2) + "," + Right(("00" + NTSCStr(Minute(Now))), 2)

            Me.cbTrasp.SelectedValue = "M"

            ' Any non-zero stored value checks the box; FormClosing writes "-1" or "0", so the
            ' value round-trips between sessions.
            If NTSCDec(oMenu.GetSettingBus("BSORGNNP", "RECENT", ".", "ScriviRighe0", "0", " ", "0")) <> 0 Then
                Me.ckEvadiRigheaZero.Checked = True
            Else
                Me.ckEvadiRigheaZero.Checked = False
            End If

            '''----------------
            If NTSCStr(Me.cbTipoRk.SelectedValue) = "W" Then

                ' Picking is offered when the entity's own module check passes, or bit 64 of the
                ' extended module mask is set, or bit 4 of the supplementary mask is set.
                If (oCleGnnp.ControllaModuliPickingAnazmod() OrElse (oMenu.ModuliExtDittaDitt(DittaCorrente) And 64) <> 0 _
                    OrElse (oMenu.ModuliSupDittaDitt(DittaCorrente) And 4) <> 0) Then

                    ' The last choice is restored from the stored "-1" or "0" through CBool, and
                    ' the box is passed to GctlSetVisEnab instead of being disabled.
                    Me.ckCreaPick.Checked = CBool(oMenu.GetSettingBus("BSORGNNP", "RECENT", ".", "CreaPicking", "0", " ", "0"))
                    GctlSetVisEnab(Me.ckCreaPick, False)

                    Me.ckPickinglistdistinte.Checked = CBool(oMenu.GetSettingBus("BSORGNNP", "RECENT", ".", "GeneraPickingDistinti", "0", " ", "0"))

                    ' The separate-picking-list box is handed to GctlSetVisEnab only when picking
                    ' is checked, matching what ckCreaPick_CheckedChanged does later.
                    If ckCreaPick.Checked Then
                        GctlSetVisEnab(Me.ckPickinglistdistinte, False)
                    End If
                Else
                    Me.ckCreaPick.Enabled = False
                    Me.ckPickinglistdistinte.Enabled = False
                End If

            End If

            ' This decision uses the type the entity arrived with, not the combo, so picking
            ' another type later does not change this box.
            If oCleGnnp.strDtacTipork = "W" Then
                GctlSetVisEnab(Me.ckUnaNotaPerImpegno, False)
                Me.ckUnaNotaPerImpegno.Checked = CBool(oMenu.GetSettingBus("BSORGNNP", "RECENT", ".", "UnaNotaPerOgniImpegno", "0", " ", "0"))
            Else
                Me.ckUnaNotaPerImpegno.Checked = False
                Me.ckUnaNotaPerImpegno.Enabled = False
            End If

            ' These run after every value above is in place, so rules and defaults act on the
            ' fully prepared form.
            GctlSetRoules()
            GctlApplicaDefaultValue(False)


        Catch ex As Exception

            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        End Try

    End Sub
    Public Overridable Sub FRMVEDTA1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        Try

            ' This runs on every close, including a cancel, so the zero-quantity choice is
            ' remembered either way.
            If Me.ckEvadiRigheaZero.Checked Then
                oMenu.SaveSettingBus("BSORGNNP", "RECENT", ".", "ScriviRighe0", "-1", " ", "NS.", "...", "...")
            Else
                oMenu.SaveSettingBus("BSORGNNP", "RECENT", ".", "ScriviRighe0", "0", " ", "NS.", "...", "...")
            End If

        Catch ex As Exception

            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        End Try


    End Sub
    '''------------------------------------------------------------------------------------------------------------------
    Public Overridable Sub cmdOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOk.Click

        Dim tb As New DataTable
        Dim bCanCreatePick As Boolean = False

        Try
            ' The focused field's pending edit is validated before any value is read, so its
            ' Validated handler has already run.
            ValidaLastControl()

            ' A first number equal to "0" is refused with a message and the form stays open.
            If edNumfat.Text = "0" Then
                oApp.MsgBoxErr(oApp.Tr(Me, 129107028752173572, "N. primo documento deve essere diverso da 0"))
                Exit Sub
            End If

            If Me.ckCreaPick.Checked Then

                ' Reads the current company's ANADITAC row into tb; without a row the lot check
                ' below is skipped.
                oMenu.ValCodiceDb(DittaCorrente, DittaCorrente, "ANADITAC", "S", "", tb, "", "", "")

                If tb.Rows.Count > 0 Then
                    ' Only when ac_lotti2 is "S": with both module bits set, creation is blocked
                    ' only if UsaNuovoPicking is "N"; with only bit 4 of the supplementary mask it
                    ' is allowed; with only bit 64 of the extended mask it is blocked; with
                    ' neither, it is blocked when UsaNuovoPicking is "N".
                    If NTSCStr(tb.Rows(0)("ac_lotti2")) = "S" Then
                        If (oMenu.ModuliSupDittaDitt(DittaCorrente) And 4) <> 0 And (oMenu.ModuliExtDittaDitt(DittaCorrente) And 64) <> 0 Then
                            If oMenu.GetSettingBusDitt(DittaCorrente, "OPZIONI", ".", ".", "UsaNuovoPicking", "N", "", "N") = "N" Then
                                bCanCreatePick = True
                            End If
                        Else
                            If (oMenu.ModuliSupDittaDitt(DittaCorrente) And 4) <> 0 Then
                                bCanCreatePick = False
                            ElseIf (oMenu.ModuliExtDittaDitt(DittaCorrente) And 64) <> 0 Then
                                bCanCreatePick = True
                            ElseIf oMenu.GetSettingBusDitt(DittaCorrente, "OPZIONI", ".", ".", "UsaNuovoPicking", "N", "", "N") = "N" Then
                                bCanCreatePick = True
                            End If
                        End If

                        ' bCanCreatePick set to True means the message is shown and confirmation
                        ' stops; for example, with bit 4 set and bit 64 clear it stays False and
                        ' OK goes on.
                        If bCanCreatePick Then
                            oApp.MsgBoxErr(oApp.Tr(Me, 129519262436296160, "ATTENZIONE: con la gestione dei lotti alfanumerici abilitata (anagrafica ditta -> dati aggiuntivi contabilità 'Gestione lotti alfanumerici')" & vbCrLf & _
                                                   "non è possibile generare il picking con il modulo non in Terminal Server (Qualora siano abilitati sia il modulo di Picking in terminal server" & vbCrLf & _
                                                   "che la versione installata direttamente sui palmari verificare l'opzione di registro BUSINESS/OPZIONI/OPZIONI/UsaNuovoPicking)"))
                            Exit Sub
                        End If

                    End If
                End If

            End If

            ' The entity checks the year and date; a False result stops without closing, and it is
            ' expected to have told the user why.
            If oCleGnnp.DtacCheckSelection(Me.edAnnofat.Text, Me.edDatfat.Text) = False Then Exit Sub

            ' Picking choices are stored only for type "W", so another type leaves the remembered
            ' values untouched.
            If NTSCStr(Me.cbTipoRk.SelectedValue) = "W" Then
                oMenu.SaveSettingBus("BSORGNNP", "RECENT", ".", "CreaPicking", NTSCStr(IIf(ckCreaPick.Checked, "-1", "0")), " ", "NS.", "...", "...")
                oMenu.SaveSettingBus("BSORGNNP", "RECENT", ".", "GeneraPickingDistinti", NTSCStr(IIf(ckPickinglistdistinte.Checked, "-1", "0")), " ", "NS.", "...", "...")
            End If

            ' The box is enabled only when the entity arrived with type "W"; otherwise the flag is
            ' forced to False and nothing is saved.
            If ckUnaNotaPerImpegno.Enabled Then
                oCleGnnp.bDtacUnaNotaPerImpegno = ckUnaNotaPerImpegno.Checked
                oMenu.SaveSettingBus("BSORGNNP", "RECENT", ".", "UnaNotaPerOgniImpegno", NTSCStr(IIf(ckUnaNotaPerImpegno.Checked, "-1", "0")), " ", "NS.", "...", "...")
            Else
                oCleGnnp.bDtacUnaNotaPerImpegno = False
            End If

            oCleGnnp.lDtacNumdoc = NTSCInt(Me.edNumfat.Text)
            ' An empty series is stored as a single space, the same blank form Load uses.
            oCleGnnp.strDtacSerie = NTSCStr(IIf(Me.edSerfat.Text = "", " ", Me.edSerfat.Text))
            oCleGnnp.strDtacTipork = NTSCStr(Me.cbTipoRk.SelectedValue)
            oCleGnnp.nDtacAnno = NTSCInt(Me.edAnnofat.Text)
            oCleGnnp.dDtacDatdoc = NTSCDate(edDatfat.Text)
            oCleGnnp.strDtacDtiniz = Me.edDtiniz.Text
            ' Dots and colons become commas before NTSCDec converts the text, so "9:30", "9.30"
            ' and "9,30" all give the same value.
            oCleGnnp.dDtacOriniz = NTSCDec(edOriniz.Text.Replace(".", ",").Replace(":", ","))
            oCleGnnp.nDtacCodvett = NTSCInt(Me.edVettor.Text)
            oCleGnnp.strDtacAcuradi = NTSCStr(Me.cbTrasp.SelectedValue)

            ' The entity flag is the inverse of the check box: keeping the accompanying data
            ' already on the source document means it is not changed.
            If Me.ckPreesist.Checked Then
                oCleGnnp.bDtacVariaAcc = False
            Else
                oCleGnnp.bDtacVariaAcc = True
            End If

            oCleGnnp.bDtacCreaPicking = Me.ckCreaPick.Checked
            oCleGnnp.bDtacPickingDistinti = Me.ckPickinglistdistinte.Checked

            Me.Close()
            Me.bOk = True

        Catch ex As Exception

            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        Finally

            ' Runs on every path, including the early Exit Sub returns after a failed check.
            tb.Clear()

        End Try

    End Sub
    '''------------------------------------------------------------------------------------------------------------------
    Public Overridable Sub cmdAnnulla_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAnnulla.Click

        Try

            ' Every header field goes back to its blank form: zero, a single space, an empty
            ' string or 01/01/1900; the picking flags and the one-note-per-commitment flag are not
            ' reset here.
            oCleGnnp.lDtacNumdoc = 0
            oCleGnnp.strDtacSerie = " "
            oCleGnnp.strDtacTipork = " "
            oCleGnnp.nDtacAnno = 0
            oCleGnnp.dDtacDatdoc = NTSCDate("01/01/1900")
            oCleGnnp.strDtacDtiniz = ""
            oCleGnnp.dDtacOriniz = 0
            oCleGnnp.nDtacCodvett = 0
            oCleGnnp.strDtacAcuradi = " "

            Me.bOk = False

            Me.Close()

        Catch ex As Exception

            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        End Try

    End Sub
    '''------------------------------------------------------------------------------------------------------------------
    Public Overridable Sub CaricaCombo()

        Dim tOrd As New DataTable
        Dim tTra As New DataTable
        Dim ex As Exception

        Try

            ' Each type is a one-letter code bound as the combo's value; that letter is what
            ' LegNuma and strDtacTipork receive, and only "W" enables picking.
            tOrd.Columns.Add("cod", GetType(String))
            tOrd.Columns.Add("val", GetType(String))

            tOrd.Rows.Add("A", "Fattura Imm. emessa")
            tOrd.Rows.Add("B", "D.D.T. emesso")
            tOrd.Rows.Add("C", "Corrispettivo emesso")
            tOrd.Rows.Add("E", "Nota di Addeb. emessa")
            tOrd.Rows.Add("F", "Ric.Fiscale Emessa")
            tOrd.Rows.Add("I", "Riemissione Ric.Fiscali")
            tOrd.Rows.Add("J", "Nota Accr. ricevuta")
            tOrd.Rows.Add("L", "Fattura Imm. ricevuta")
            tOrd.Rows.Add("M", "D.D.T. ricevuto")
            tOrd.Rows.Add("N", "Nota Accr. emessa")
            tOrd.Rows.Add("S", "Fatt.Ric.Fisc. Emessa")
            tOrd.Rows.Add("T", "Carico da produz.")
            tOrd.Rows.Add("U", "Scarico a produz.")
            tOrd.Rows.Add("W", "Nota di prelievo")
            tOrd.Rows.Add("Z", "Bolla di mov. interna")

            tOrd.AcceptChanges()

            cbTipoRk.DataSource = tOrd
            cbTipoRk.ValueMember = "cod"
            cbTipoRk.DisplayMember = "val"

            tTra.Columns.Add("cod", GetType(String))
            tTra.Columns.Add("val", GetType(String))

            ' The single space means no choice and matches the " " that cancel writes into
            ' strDtacAcuradi.
            tTra.Rows.Add(" ", "(nessuno)")
            tTra.Rows.Add("D", "Destinatario")
            tTra.Rows.Add("M", "Mittente")
            tTra.Rows.Add("V", "Vettore")

            tTra.AcceptChanges()

            cbTrasp.DataSource = tTra
            cbTrasp.ValueMember = "cod"
            cbTrasp.DisplayMember = "val"

        Catch ex

            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        End Try

    End Sub

    Public Overridable Sub edVettor_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles edVettor.Validated

        Dim strErr As String = ""

        Try

            ' Validation can fire before InitEntity has attached the entity, so nothing is checked
            ' until one is present.
            If oCleGnnp Is Nothing Then
                Exit Sub
            End If

            ' The entity validates the carrier code: on failure the previous value is restored, on
            ' success the string it fills is shown in lbXx_Vettor.
            If oCleGnnp.edVettor_Validated(NTSCInt(edVettor.Text), strErr) = False Then

                edVettor.Text = NTSCStr(edVettor.OldEditValue)

            Else
                lbXx_Vettor.Text = strErr
            End If

        Catch ex As Exception

            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        End Try

    End Sub

    Public Overridable Sub edAnnofat_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edAnnofat.ValidatedAndChanged

        Try

            If oCleGnnp Is Nothing Then
                Exit Sub
            End If

            ' The year text is read as the date 01/01/<year> and its year is written back, so the
            ' box holds whatever year NTSCDate reads from the input; the first number is then
            ' asked again for the new year.
            edAnnofat.Text = NTSCStr(Year(NTSCDate("01/01/" + edAnnofat.Text)))
            edNumfat.Text = NTSCStr(oCleGnnp.LegNuma(NTSCStr(Me.cbTipoRk.SelectedValue), edSerfat.Text, NTSCInt(edAnnofat.Text)))

        Catch ex As Exception

            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        End Try

    End Sub
    '''--------------------------------------------------------------------------------------------------
    Public Overridable Sub edSerfat_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edSerfat.ValidatedAndChanged

        Dim strSerie As String = ""

        Try

            If oCleGnnp Is Nothing Then
                Exit Sub
            End If

            ''' Uso una routine che faccia un controllo diverso
            ''' solo per un numero definito di caratteri billing rispetto ai driver ODBC
            strSerie = UCase(TestSerieMaxLen(edSerfat.Text, True))
            If strSerie = "" Then strSerie = " "
            ' The series is cut to the allowed length and written as FRMORSEIC writes its own: upper
            ' case, without spaces; none is " ". The text is reassigned only when it changed.
            If strSerie <> edSerfat.Text Then
                edSerfat.Text = strSerie
            End If

            edAnnofat.Text = NTSCStr(Year(NTSCDate("01/01/" + edAnnofat.Text)))
            edNumfat.Text = NTSCStr(oCleGnnp.LegNuma(NTSCStr(Me.cbTipoRk.SelectedValue), edSerfat.Text, NTSCInt(edAnnofat.Text)))

        Catch ex As Exception

            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        End Try

    End Sub

    Public Overridable Sub ckCreaPick_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ckCreaPick.CheckedChanged

        Try

            ' Unchecking only disables the separate-list box and keeps its checked state, which OK
            ' still copies into bDtacPickingDistinti.
            If ckCreaPick.Checked Then
                GctlSetVisEnab(Me.ckPickinglistdistinte, False)
            Else
                Me.ckPickinglistdistinte.Enabled = False
            End If

        Catch ex As Exception

            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        End Try
    End Sub

    Public Overridable Sub ckPreesist_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ckPreesist.CheckedChanged

        Try

            ' Keeping the source document's data sets the carrier to 0 and locks the carrier and
            ' transport fields; unchecking unlocks them with carrier 0 but leaves the carrier
            ' label as it was.
            If ckPreesist.Checked Then
                edVettor.Text = "0"
                lbXx_Vettor.Text = ""
                edVettor.Enabled = False
                cbTrasp.Enabled = False
            Else
                edVettor.Text = "0"
                edVettor.Enabled = True
                cbTrasp.Enabled = True
            End If

        Catch ex As Exception

            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        End Try

    End Sub
    Public Overridable Sub cbTipoRk_SelectedValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbTipoRk.SelectedValueChanged


        Try

            ' Leaving "W" unchecks and disables both picking boxes, so a non-"W" confirmation
            ' never sends picking flags. Coming to "W" enables them only where Load's licence check
            ' lets picking be offered.
            If NTSCStr(cbTipoRk.SelectedValue) = "W" Then
                ' The enabling runs only when the picking box is still disabled, so selecting "W"
                ' again does not reset what the user already chose.
                If Not Me.ckCreaPick.Enabled AndAlso (oCleGnnp.ControllaModuliPickingAnazmod() OrElse (oMenu.ModuliExtDittaDitt(DittaCorrente) And 64) <> 0 _
                    OrElse (oMenu.ModuliSupDittaDitt(DittaCorrente) And 4) <> 0) Then
                    GctlSetVisEnab(Me.ckCreaPick, False)
                    If Me.ckCreaPick.Checked Then
                        GctlSetVisEnab(Me.ckPickinglistdistinte, False)
                    End If
                End If
            Else

                If Me.ckCreaPick.Enabled Or Me.ckPickinglistdistinte.Enabled Then
                    Me.ckCreaPick.Checked = False
                    Me.ckCreaPick.Enabled = False
                    Me.ckPickinglistdistinte.Checked = False
                    Me.ckPickinglistdistinte.Enabled = False
                End If

            End If

        Catch ex As Exception

            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        End Try

    End Sub

    ''' <summary>
    ''' Runs on each type change alongside the handler above and, like the series and year handlers,
    ''' normalizes the year and asks LegNuma for a new first number.
    ''' </summary>
    Public Overridable Sub cbTipork_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles cbTipoRk.SelectedValueChanged
        Try
            edAnnofat.Text = NTSCStr(Year(NTSCDate("01/01/" + edAnnofat.Text)))
            edNumfat.Text = NTSCStr(oCleGnnp.LegNuma(NTSCStr(Me.cbTipoRk.SelectedValue), edSerfat.Text, NTSCInt(edAnnofat.Text)))
        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub
End Class
