' Partial definition of a child form, holding its designer-generated public WithEvents fields
' (grid columns, panels, labels and text boxes) and Init. Init stores the menu, application and
' call parameters, chooses the company code, clears GctlTipoDoc, builds the controls and locks the
' current size as the minimum. Controls are created inside Init through InitializeComponent.
Imports System.Windows.Forms

Partial Public Class FRMORGNDT
    Inherits FRM__CHIL

#Region " Metodi Generati in automatico "
    'Le Variabili 'WithEvents' vanno dichiarate come Public

    Public WithEvents xx_commeca As SytaVan.NTSGridColumn

    Public WithEvents xx_lottox As SytaVan.NTSGridColumn

    Public WithEvents xx_lotto As SytaVan.NTSGridColumn

    Public WithEvents mn_rigaa As SytaVan.NTSGridColumn

    Public WithEvents mn_tcindtagl As SytaVan.NTSGridColumn

    Public WithEvents pnFill As SytaVan.NTSPanel

    Public WithEvents pnTop As SytaVan.NTSPanel

    Public WithEvents lbCoddest As SytaVan.NTSLabel

    Public WithEvents edCoddest As SytaVan.NTSTextBoxStr

    Public WithEvents edAndescr2 As SytaVan.NTSTextBoxStr

    Public WithEvents lbAndescr1 As SytaVan.NTSLabel

    Public WithEvents edAndescr1 As SytaVan.NTSTextBoxStr

    Public WithEvents lbAnprov As SytaVan.NTSLabel

    Public WithEvents edAnprov As SytaVan.NTSTextBoxStr

    Public WithEvents lbAncitta As SytaVan.NTSLabel

    Public WithEvents edAncitta As SytaVan.NTSTextBoxStr

    Public WithEvents lbAnindir As SytaVan.NTSLabel

    Public WithEvents edAnindir As SytaVan.NTSTextBoxStr

    Public WithEvents lbDdprov As SytaVan.NTSLabel

    Public WithEvents edDdprov As SytaVan.NTSTextBoxStr

    Public WithEvents lbDdcitta As SytaVan.NTSLabel

    Public WithEvents edDdcitta As SytaVan.NTSTextBoxStr

    Public WithEvents lbDdindir As SytaVan.NTSLabel

    Public WithEvents edDdindir As SytaVan.NTSTextBoxStr

    Public WithEvents edCoddest2 As SytaVan.NTSTextBoxStr

    Public WithEvents edLottox As SytaVan.NTSTextBoxStr

    Public WithEvents mn_tctaglia As SytaVan.NTSGridColumn

#End Region

    Public Function Init(ByRef Menu As CLE__MENU, ByRef Param As CLE__CLDP, _
                    Optional ByVal Ditta As String = "", _
                    Optional ByRef SharedControls As CLE__EVNT = Nothing) As Boolean

        ' oApp is read from Menu, so passing Nothing for Menu throws here before anything else is
        ' set.
        oMenu = Menu
        oApp = oMenu.App

        oCallParams = Param

        ' An empty Ditta, which is the default, falls back to the application's company; for
        ' example, Init(menu, param) uses oApp.Ditta.
        If Ditta <> "" Then
            DittaCorrente = Ditta
        Else
            DittaCorrente = oApp.Ditta
        End If

        GctlTipoDoc = ""

        InitializeComponent()

        'dimensioni minime del form
        MinimumSize = Size

        ' Every path that completes returns True, so a failure can only reach the caller as an
        ' exception.
        Return (True)

    End Function

End Class
