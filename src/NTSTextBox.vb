Imports System.ComponentModel
Imports System.Globalization

''' <summary>
''' Base of the NTS text boxes. The caption given by NTSSetParam names the field in messages. A typed
''' value that the box refuses is reported and the value before the edit comes back; ValidatedAndChanged
''' is raised after a changed value has been validated, while OldEditValue still holds the value before
''' the edit.
''' </summary>
Public MustInherit Class NTSTextBoxBase
  Inherits DevExpress.XtraEditors.ButtonEdit

  Protected oMenu As CLE__MENU
  Protected strCaption As String = ""
  Private bValidando As Boolean
  Private bModificato As Boolean

  Public Property NTSDbField As String = ""
  Public Property NTSForzaVisZoom As Boolean
  Public Property NTSOldValue As String = ""
  Public Property NTSFormat As String = ""
  <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public Property OldEditValue As Object = ""

  Public Event ValidatedAndChanged As EventHandler

  ''' <summary>Gives the text the form the box keeps, or reports why it can't and returns False.</summary>
  Protected MustOverride Function Controlla() As Boolean

  Protected Sub Segnala(ByVal strMsg As String)
    If oMenu IsNot Nothing Then oMenu.App.MsgBoxErr(strMsg & " (" & strCaption.TrimEnd(":"c) & ")")
  End Sub

  Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
    ' A value set by the program while the user is not in the box is the value before the next edit.
    If Not bValidando Then
      If ContainsFocus Then bModificato = True Else OldEditValue = Text
    End If
    MyBase.OnTextChanged(e)
  End Sub

  ''' <summary>Validates the value that the user has typed and not yet left.</summary>
  Friend Sub ValidaModifica()
    If Not bModificato Then Exit Sub
    Dim e As New CancelEventArgs
    OnValidating(e)
    If Not e.Cancel Then OnValidated(EventArgs.Empty)
  End Sub

  Protected Overrides Sub OnValidating(ByVal e As CancelEventArgs)
    bValidando = True
    bModificato = False
    If oMenu IsNot Nothing AndAlso Text <> NTSCStr(OldEditValue) AndAlso Not Controlla() Then Text = NTSCStr(OldEditValue)
    MyBase.OnValidating(e)
    If e.Cancel Then bValidando = False
  End Sub

  Protected Overrides Sub OnValidated(ByVal e As EventArgs)
    MyBase.OnValidated(e)
    Try
      If Text <> NTSCStr(OldEditValue) Then RaiseEvent ValidatedAndChanged(Me, EventArgs.Empty)
    Finally
      OldEditValue = Text
      bValidando = False
    End Try
  End Sub
End Class

''' <summary>A text box for text, at most MaxLength characters (0: no limit).</summary>
Public Class NTSTextBoxStr
  Inherits NTSTextBoxBase

  Private bAccettaVuoto As Boolean = True

  Public Sub NTSSetParam(ByVal Menu As CLE__MENU, ByVal strCampo As String, ByVal nMaxLen As Integer, _
                         Optional ByVal bAccettaVuoto As Boolean = True)
    oMenu = Menu
    strCaption = strCampo
    MaxLength = If(nMaxLen > 0, nMaxLen, 32767)
    Me.bAccettaVuoto = bAccettaVuoto
  End Sub

  Protected Overrides Function Controlla() As Boolean
    If Text = "" AndAlso Not bAccettaVuoto Then
      Segnala(oMenu.App.Tr(Me, 0, "Il campo non può essere vuoto"))
      Return False
    End If
    Return True
  End Function
End Class

''' <summary>
''' A number box: keeps its format and range. A box set with NTSSetParamTabe holds a code of a table:
''' a name typed in its place is looked up through the form's NTSGetDataAutocompletamento.
''' </summary>
Public Class NTSTextBoxNum
  Inherits NTSTextBoxBase

  Private dMin As Decimal = 0
  Private dMax As Decimal = 999999999
  Private strTabName As String = ""

  Public Sub NTSSetParam(ByVal Menu As CLE__MENU, ByVal strCampo As String, ByVal strFormato As String, _
                         Optional ByVal nCifre As Integer = 15, Optional ByVal dMinimo As Decimal = 0, _
                         Optional ByVal dMassimo As Decimal = 999999999)
    oMenu = Menu
    strCaption = strCampo
    NTSFormat = strFormato
    dMin = dMinimo
    dMax = Math.Min(dMassimo, CDec(10 ^ Math.Min(nCifre, 27)) - 1)
  End Sub

  ''' <summary>A code of the table nTabe: integer, 0 (none) to 999999999.</summary>
  Public Sub NTSSetParamTabe(ByVal Menu As CLE__MENU, ByVal strCampo As String, ByVal nTabe As Integer)
    NTSSetParam(Menu, strCampo, "0", 9, 0, 999999999)
    strTabName = FRM__CHIL.NomeTabella(nTabe)
  End Sub

  Protected Overrides Function Controlla() As Boolean
    Dim dValore As Decimal
    Dim strTesto As String = Text.Trim
    If strTesto = "" Then strTesto = "0"
    If Not Decimal.TryParse(strTesto, NumberStyles.Number, CultureInfo.CurrentCulture, dValore) Then
      Dim frm As FRM__CHIL = TryCast(FindForm(), FRM__CHIL)
      Dim ds As DataSet = Nothing
      If strTabName = "" OrElse frm Is Nothing Then
        Segnala(oMenu.App.Tr(Me, 0, "Valore non numerico: " & strTesto))
        Return False
      End If
      If Not frm.NTSGetDataAutocompletamento(strTabName, strTesto, False, ds) Then Return False
      If ds.Tables(0).Rows.Count <> 1 Then
        Segnala(oMenu.App.Tr(Me, 0, If(ds.Tables(0).Rows.Count = 0, "Nessun codice corrisponde a '", _
                                          "Più codici corrispondono a '") & strTesto & "'"))
        Return False
      End If
      dValore = NTSCDec(ds.Tables(0).Rows(0)("cod"))
    End If
    If dValore < dMin OrElse dValore > dMax Then
      Segnala(oMenu.App.Tr(Me, 0, "Valore fuori dall'intervallo ammesso: da " & dMin.ToString(NTSFormat) & " a " & dMax.ToString(NTSFormat)))
      Return False
    End If
    Text = dValore.ToString(NTSFormat)
    Return True
  End Function
End Class

''' <summary>A date box (tipo "D") or a time box (tipo "M", hours and minutes as HH,MM).</summary>
Public Class NTSTextBoxData
  Inherits NTSTextBoxBase

  Private bAccettaVuoto As Boolean
  Private strTipo As String = "D"
  Private dMin As Date = New Date(1900, 1, 1)
  Private dMax As Date = New Date(2099, 12, 31)

  Public Sub NTSSetParam(ByVal Menu As CLE__MENU, ByVal strCampo As String, ByVal bAccettaVuoto As Boolean, _
                         Optional ByVal strTipo As String = "D", Optional ByVal dMinimo As Date = #1/1/1900#, _
                         Optional ByVal dMassimo As Date = #12/31/2099#)
    oMenu = Menu
    strCaption = strCampo
    Me.bAccettaVuoto = bAccettaVuoto
    Me.strTipo = strTipo
    dMin = dMinimo
    dMax = dMassimo
  End Sub

  Protected Overrides Function Controlla() As Boolean
    Dim strTesto As String = Text.Trim
    If strTesto = "" Then
      If bAccettaVuoto Then Return True
      Segnala(oMenu.App.Tr(Me, 0, "Il campo non può essere vuoto"))
      Return False
    End If
    If strTipo = "M" Then
      Dim strParti() As String = strTesto.Replace(".", ",").Replace(":", ",").Split(","c)
      Dim nOre As Integer, nMinuti As Integer
      If strParti.Length > 2 OrElse Not Integer.TryParse(strParti(0), nOre) OrElse _
         (strParti.Length = 2 AndAlso Not Integer.TryParse(strParti(1), nMinuti)) OrElse _
         nOre < 0 OrElse nOre > 23 OrElse nMinuti < 0 OrElse nMinuti > 59 Then
        Segnala(oMenu.App.Tr(Me, 0, "Ora non valida: " & strTesto))
        Return False
      End If
      Text = nOre.ToString("00") & "," & nMinuti.ToString("00")
      Return True
    End If
    strTesto = IntSetDate(strTesto)
    If Not IsDate(strTesto) Then
      Segnala(oMenu.App.Tr(Me, 0, "Data non valida: " & Text))
      Return False
    End If
    If NTSCDate(strTesto) < dMin OrElse NTSCDate(strTesto) > dMax Then
      Segnala(oMenu.App.Tr(Me, 0, "Data fuori dall'intervallo ammesso: dal " & dMin.ToShortDateString & " al " & dMax.ToShortDateString))
      Return False
    End If
    Text = NTSCDate(strTesto).ToShortDateString
    Return True
  End Function
End Class
