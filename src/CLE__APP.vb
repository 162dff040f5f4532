Imports System.IO

''' <summary>
''' The application object: the current company, the database and the program's settings, read from
''' the settings file (SytaVan.ini in the working directory unless another is named), and the messages
''' that the forms show. A settings line is Name=Value; the names are Ditta, Database, ErrorLogFile
''' and ChildImageDir.
''' </summary>
Public Class CLE__APP

  Public Ditta As String = "DEMO"
  Public strFileDb As String = "SytaVan.db"
  Public ErrorLogFile As String = "SytaVan.log"
  Public ChildImageDir As String = "Images"
  Public InfoError As String = ""
  Public FormatQta As String = "#,##0.00"
  Public Db As CLD__DB

  Public Sub New(Optional ByVal strFileIni As String = "SytaVan.ini")
    Dim strDir As String = Path.GetDirectoryName(Path.GetFullPath(strFileIni))
    If File.Exists(strFileIni) Then
      For Each strRiga As String In File.ReadAllLines(strFileIni)
        Dim i As Integer = strRiga.IndexOf("="c)
        If i <= 0 OrElse strRiga.TrimStart.StartsWith(";") Then Continue For
        Dim strValore As String = strRiga.Substring(i + 1).Trim
        Select Case strRiga.Substring(0, i).Trim.ToUpper
          Case "DITTA" : Ditta = strValore
          Case "DATABASE" : strFileDb = strValore
          Case "ERRORLOGFILE" : ErrorLogFile = strValore
          Case "CHILDIMAGEDIR" : ChildImageDir = strValore
        End Select
      Next
    End If
    ' Relative paths are read from the folder of the settings file.
    strFileDb = Path.Combine(strDir, strFileDb)
    ErrorLogFile = Path.Combine(strDir, ErrorLogFile)
    ChildImageDir = Path.Combine(strDir, ChildImageDir)
    InfoError = "Ditta " & Ditta & ", database " & strFileDb
    Db = New CLD__DB(strFileDb)
  End Sub

  ''' <summary>The text in the user's language: the program speaks Italian only, so the text as written.</summary>
  Public Overridable Function Tr(ByVal frm As Object, ByVal lId As Long, ByVal strTesto As String) As String
    Return strTesto
  End Function

  ''' <summary>Every message of the program is shown here.</summary>
  Public Overridable Function MsgBox(ByVal strMsg As String, ByVal Style As MsgBoxStyle, ByVal strTitolo As String) As MsgBoxResult
    Return Interaction.MsgBox(strMsg, Style, strTitolo)
  End Function

  Public Sub MsgBoxErr(ByVal strMsg As String)
    MsgBox(strMsg, MsgBoxStyle.Critical, "Errore")
  End Sub

  Public Sub MsgBoxInfo(ByVal strMsg As String)
    MsgBox(strMsg, MsgBoxStyle.Information, "Informazione")
  End Sub

End Class
