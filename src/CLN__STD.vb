Imports System.Globalization
Imports System.IO

''' <summary>
''' Conversions and error handling shared by every form and entity. The conversions never fail: a value
''' that can't be read gives the empty value of its type (0, "", 01/01/1900).
''' </summary>
Public NotInheritable Class CLN__STD

  ''' <summary>The longest series of a document or an order.</summary>
  Public Const SerieMaxLen As Integer = 3

  Private Sub New()
  End Sub

  ''' <summary>Writes the error, with the form and the extra information, to the log file when one is
  ''' given, shows it when bMostra is True, and returns its text.</summary>
  Public Shared Function GestError(ByVal ex As Exception, ByVal frm As Object, ByVal strInfo As String, _
                                   ByVal strInfoError As String, ByVal strErrorLogFile As String, _
                                   ByVal bMostra As Boolean) As String
    Dim strForm As String = ""
    Dim strErr As String = ""
    Try
      If TypeOf frm Is Form Then strForm = CType(frm, Form).Name
      strErr = ex.Message
      If strInfo <> "" Then strErr = strErr & vbCrLf & strInfo
      If strInfoError <> "" Then strErr = strErr & vbCrLf & strInfoError
      If strErrorLogFile <> "" Then
        File.AppendAllText(strErrorLogFile, Now.ToString("yyyy-MM-dd HH:mm:ss") & " " & strForm & ": " & _
                           strErr & vbCrLf & ex.StackTrace & vbCrLf)
      End If
      If bMostra Then
        If TypeOf frm Is FRM__CHIL AndAlso CType(frm, FRM__CHIL).oApp IsNot Nothing Then
          CType(frm, FRM__CHIL).oApp.MsgBoxErr(strErr)
        Else
          MsgBox(strErr, MsgBoxStyle.Critical, strForm)
        End If
      End If
    Catch
    End Try
    Return strErr
  End Function

  Public Shared Function NTSCStr(ByVal oValue As Object) As String
    If oValue Is Nothing OrElse IsDBNull(oValue) Then Return ""
    Try
      Return CStr(oValue)
    Catch
      Return oValue.ToString
    End Try
  End Function

  Public Shared Function NTSCDec(ByVal oValue As Object) As Decimal
    Dim dValue As Decimal = 0
    If oValue Is Nothing OrElse IsDBNull(oValue) Then Return 0
    If TypeOf oValue Is Boolean Then Return If(CBool(oValue), -1, 0)
    If TypeOf oValue Is String Then
      Decimal.TryParse(CStr(oValue).Trim, NumberStyles.Number, CultureInfo.CurrentCulture, dValue)
      Return dValue
    End If
    Try
      Return Convert.ToDecimal(oValue)
    Catch
      Return 0
    End Try
  End Function

  Public Shared Function NTSCInt(ByVal oValue As Object) As Integer
    Dim dValue As Decimal = NTSCDec(oValue)
    If dValue > Integer.MaxValue OrElse dValue < Integer.MinValue Then Return 0
    Return CInt(dValue)
  End Function

  Public Shared Function NTSCDate(ByVal oValue As Object) As Date
    If oValue Is Nothing OrElse IsDBNull(oValue) Then Return New Date(1900, 1, 1)
    If TypeOf oValue Is Date Then Return CDate(oValue)
    If IsDate(oValue) Then Return CDate(oValue)
    Return New Date(1900, 1, 1)
  End Function

  ''' <summary>Reads a date typed in short form, day first: "15", "1512", "151226", "15/12", "15/12/26",
  ''' "15121926" or a full date, the missing parts from today. Gives the date as text, or the text
  ''' unchanged when it is no date.</summary>
  Public Shared Function IntSetDate(ByVal strData As String) As String
    Dim dData As Date
    Dim strFormati() As String = {"d/M/yyyy", "d/M/yy", "d/M", "ddMM", "ddMMyy", "ddMMyyyy", "d-M-yyyy", "d.M.yyyy"}
    strData = NTSCStr(strData).Trim
    If strData Like "#" OrElse strData Like "##" Then strData &= "/" & Now.Month
    If Date.TryParseExact(strData, strFormati, CultureInfo.CurrentCulture, DateTimeStyles.AllowWhiteSpaces, dData) Then
      Return dData.ToShortDateString
    End If
    Return strData
  End Function

  ''' <summary>Cuts a series to SerieMaxLen characters; with bTrim its spaces go too.</summary>
  Public Shared Function TestSerieMaxLen(ByVal strSerie As String, ByVal bTrim As Boolean) As String
    strSerie = NTSCStr(strSerie)
    If bTrim Then strSerie = strSerie.Trim
    If strSerie.Length > SerieMaxLen Then strSerie = strSerie.Substring(0, SerieMaxLen)
    Return strSerie
  End Function

End Class
