Imports System.Configuration
Imports System.Globalization
Imports System.IO
Imports System.Reflection
Imports System.Threading

''' <summary>
''' The start of the program: does the host's part of the ERP suite and no more. It reads the settings,
''' opens (or creates) the database, creates the application and menu objects, then the console FRMCSGSER
''' with its Init, and runs it.
''' </summary>
Public Module Start

    Public Sub Main()
        Application.EnableVisualStyles()
        Dim strBase As String = AppDomain.CurrentDomain.BaseDirectory
        Dim frmGser As FRMCSGSER = AvviaConsole(Path.Combine(strBase, Impostazione("DbFile")), _
                                                Path.Combine(strBase, Impostazione("SettingsFile")), _
                                                Impostazione("Ditta"), Impostazione("User"))
        ' When Init fails it has already told the user why, and the program ends.
        If frmGser Is Nothing Then Return
        Application.Run(frmGser)
    End Sub

    Private Function Impostazione(ByVal strChiave As String) As String
        Return If(ConfigurationManager.AppSettings(strChiave), "")
    End Function

    ''' <summary>
    ''' Creates the console as the host does: Nothing when its Init fails.
    ''' </summary>
    Public Function AvviaConsole(ByVal strDbFile As String, ByVal strSettingsFile As String, ByVal strDitta As String, ByVal strUser As String) As FRMCSGSER
        ' The suite runs with the Italian formats (dates dd/mm/yyyy, decimal comma, times hh.mm).
        Dim ciItalia As CultureInfo = CType(CultureInfo.GetCultureInfo("it-IT").Clone, CultureInfo)
        ciItalia.DateTimeFormat.ShortTimePattern = "HH.mm"
        Thread.CurrentThread.CurrentCulture = ciItalia

        Dim oApp As New CLE__APP
        oApp.DbFile = strDbFile
        oApp.SettingsFile = strSettingsFile
        oApp.Ditta = strDitta
        oApp.User.Nome = strUser
        oApp.ErrorLogFile = Path.ChangeExtension(strDbFile, ".log")
        If Impostazione("SO_TYPE") <> "" Then oApp.SO_TYPE = Impostazione("SO_TYPE")

        If Not File.Exists(strDbFile) Then CreaDatabase(strDbFile)

        Dim oMenu As New CLE__MENU(oApp)
        Dim frmGser As New FRMCSGSER
        If Not frmGser.Init(oMenu, New CLE__CLDP, strDitta) Then
            frmGser.Dispose()
            Return Nothing
        End If
        Return frmGser
    End Function

    ''' <summary>
    ''' Creates the database file from the schema that ships with the program.
    ''' </summary>
    Public Sub CreaDatabase(ByVal strDbFile As String)
        Using stSchema As Stream = Assembly.GetExecutingAssembly().GetManifestResourceStream("SytaVan.SytaVan.sql")
            Using srSchema As New StreamReader(stSchema)
                Call New CLD__BASE(strDbFile).EseguiScript(srSchema.ReadToEnd)
            End Using
        End Using
    End Sub

End Module
