' Stand-in for the ERP suite's host menu CLE__MENU (not its code): the object the host hands every child
' program. It keeps the settings in a file, looks codes up in the lookup tables of the program's SQLite
' database, reads the CRM operator of the logged-in user and starts the suite's other programs – which are
' not part of this program, so RunChild only reports them. No optional module is licensed.
Imports System.IO

Namespace SytaVan

    Public Class CLE__MENU
        Public App As CLE__APP
        Public oCleComm As Object = Nothing

        ''' <summary>A lookup table: its name, key column, description column and, for DESTDIV, the account column.</summary>
        Friend Class TabellaLookup
            Public strTabella As String
            Public strChiave As String
            Public strDescr As String
            Public strChiave2 As String

            Public Sub New(ByVal tabella As String, ByVal chiave As String, ByVal descr As String, Optional ByVal chiave2 As String = "")
                strTabella = tabella
                strChiave = chiave
                strDescr = descr
                strChiave2 = chiave2
            End Sub
        End Class

        ' The tables reached through ValCodiceDb, by the code the forms pass.
        Friend Shared ReadOnly Tabelle As New Dictionary(Of String, TabellaLookup)(StringComparer.OrdinalIgnoreCase) From {
            {"LEADS", New TabellaLookup("LEADS", "le_codlead", "le_descr1")},
            {"NNCHIAM", New TabellaLookup("NNCHIAM", "op_codchia", "op_oggetto")},
            {"ORGANIG", New TabellaLookup("ORGANIG", "og_progr", "og_descont")},
            {"ANAGRA", New TabellaLookup("ANAGRA", "an_conto", "an_descr1")},
            {"DESTDIV", New TabellaLookup("DESTDIV", "dd_coddest", "dd_nomdest", "dd_conto")},
            {"ARTICO", New TabellaLookup("ARTICO", "ar_codart", "ar_descr")},
            {"COMMESS", New TabellaLookup("COMMESS", "cm_commeca", "cm_descr")},
            {"COMUNI", New TabellaLookup("COMUNI", "co_codcomu", "co_denom")},
            {"ABI", New TabellaLookup("ABI", "ab_abi", "ab_descr")},
            {"OPERAT", New TabellaLookup("OPERAT", "ope_opnome", "ope_descr")},
            {"OPPORTUN", New TabellaLookup("OPPORTUN", "tb_codoppo", "tb_desoppo")},
            {"TABCAGE", New TabellaLookup("TABCAGE", "tb_codcage", "tb_descage")},
            {"TABCAMP", New TabellaLookup("TABCAMP", "tb_codcamp", "tb_descamp")},
            {"TABCANA", New TabellaLookup("TABCANA", "tb_codcana", "tb_descana")},
            {"TABCATE", New TabellaLookup("TABCATE", "tb_codcate", "tb_descate")},
            {"TABCONT", New TabellaLookup("TABCONT", "tb_codcont", "tb_descont")},
            {"TABCPTR", New TabellaLookup("TABCPTR", "tb_codcptr", "tb_descptr")},
            {"TABCSCL", New TabellaLookup("TABCSCL", "tb_codcscl", "tb_descscl")},
            {"TABLING", New TabellaLookup("TABLING", "tb_codling", "tb_desling")},
            {"TABLIST", New TabellaLookup("TABLIST", "tb_codlist", "tb_deslist")},
            {"TABMSOS", New TabellaLookup("TABMSOS", "tb_codmsos", "tb_desmsos")},
            {"TABPERV", New TabellaLookup("TABPERV", "tb_codperv", "tb_desperv")},
            {"TABPROB", New TabellaLookup("TABPROB", "tb_codprob", "tb_desprob")},
            {"TABRUAZ", New TabellaLookup("TABRUAZ", "tb_codruaz", "tb_desruaz")},
            {"TABSTAT", New TabellaLookup("TABSTAT", "tb_codstat", "tb_desstat")},
            {"TABTACO", New TabellaLookup("TABTACO", "tb_codtaco", "tb_destaco")},
            {"TABTCHI", New TabellaLookup("TABTCHI", "tb_codtchi", "tb_destchi")},
            {"TABZONE", New TabellaLookup("TABZONE", "tb_codzone", "tb_deszone")}}

        ' The same tables by the number the forms pass to NTSSetParamTabe.
        Friend Shared ReadOnly TabelleNumero As New Dictionary(Of Integer, String) From {
            {1, "ARTICO"}, {3, "ANAGRA"}, {8, "DESTDIV"}, {10, "COMMESS"}, {14, "LEADS"}, {48, "ABI"},
            {69, "TABCAGE"}, {74, "TABCAMP"}, {75, "TABCANA"}, {81, "TABCATE"}, {124, "TABCONT"},
            {133, "TABCPTR"}, {138, "TABCSCL"}, {191, "TABLING"}, {193, "TABLIST"}, {206, "TABMSOS"},
            {223, "TABPERV"}, {249, "TABRUAZ"}, {264, "TABSTAT"}, {268, "TABTACO"}, {306, "TABZONE"},
            {312, "OPPORTUN"}, {346, "TABTCHI"}, {349, "TABPROB"}}

        Private dicSettings As Dictionary(Of String, String) = Nothing

        ' The menu of the running program, for the zooms.
        Friend Shared MenuCorrente As CLE__MENU

        Public Sub New(ByVal oApp As CLE__APP)
            App = oApp
            MenuCorrente = Me
        End Sub

        Friend Function Db() As CLD__BASE
            Return New CLD__BASE(App.DbFile)
        End Function

        ''' <summary>Looks a code up in a lookup table: True when found, with its description and row.</summary>
        Public Function ValCodiceDb(ByVal strCodice As String, ByVal strDitta As String, ByVal strTabella As String, ByVal strTipo As String, Optional ByRef strDescr As String = "", Optional ByRef dttOut As DataTable = Nothing, Optional ByVal strPar7 As String = "", Optional ByVal strPar8 As String = "", Optional ByVal strPar9 As String = "") As Boolean
            Dim tab As TabellaLookup = Nothing
            If Not Tabelle.TryGetValue(strTabella, tab) Then Return False
            Dim strSQL As String = "SELECT * FROM " & tab.strTabella & " WHERE " & tab.strChiave & " = ?"
            Dim lPar As New List(Of Object)
            If strTipo = "N" Then
                lPar.Add(NTSCInt(strCodice))
            Else
                lPar.Add(strCodice)
            End If
            If tab.strChiave2 <> "" Then
                strSQL &= " AND " & tab.strChiave2 & " = ?"
                lPar.Add(NTSCInt(strPar7))
            End If
            dttOut = Db().OpenRecordset(strSQL, tab.strTabella, lPar.ToArray)
            If dttOut.Rows.Count = 0 Then
                strDescr = ""
                Return False
            End If
            strDescr = NTSCStr(dttOut.Rows(0)(tab.strDescr))
            Return True
        End Function

        Private Function ChiaveSetting(ByVal strProg As String, ByVal strSezione As String, ByVal strSottoSez As String, ByVal strChiave As String) As String
            Return (strProg & "\" & strSezione & "\" & strSottoSez & "\" & strChiave).ToUpperInvariant
        End Function

        Private Sub CaricaSettings()
            If dicSettings IsNot Nothing Then Return
            dicSettings = New Dictionary(Of String, String)
            If App.SettingsFile = "" OrElse Not File.Exists(App.SettingsFile) Then Return
            For Each strRiga As String In File.ReadAllLines(App.SettingsFile)
                Dim i As Integer = strRiga.IndexOf("="c)
                If i > 0 Then dicSettings(strRiga.Substring(0, i)) = strRiga.Substring(i + 1)
            Next
        End Sub

        ''' <summary>Reads a setting saved by SaveSettingBus; strDefault when none is saved.</summary>
        Public Function GetSettingBus(ByVal strProg As String, ByVal strSezione As String, ByVal strSottoSez As String, ByVal strChiave As String, ByVal strDefault As String, ByVal strPar6 As String, ByVal strDefault2 As String) As String
            CaricaSettings()
            Dim strValore As String = Nothing
            If dicSettings.TryGetValue(ChiaveSetting(strProg, strSezione, strSottoSez, strChiave), strValore) Then Return strValore
            Return strDefault
        End Function

        ''' <summary>Saves a setting into the settings file.</summary>
        Public Sub SaveSettingBus(ByVal strProg As String, ByVal strSezione As String, ByVal strSottoSez As String, ByVal strChiave As String, ByVal strValore As String, ByVal strPar6 As String, ByVal strPar7 As String, ByVal strPar8 As String, ByVal strPar9 As String)
            CaricaSettings()
            dicSettings(ChiaveSetting(strProg, strSezione, strSottoSez, strChiave)) = NTSCStr(strValore).Replace(vbCr, " ").Replace(vbLf, " ")
            If App.SettingsFile = "" Then Return
            File.WriteAllLines(App.SettingsFile, dicSettings.Select(Function(kv) kv.Key & "=" & kv.Value).ToArray)
        End Sub

        ''' <summary>The suite's other programs are not part of this program: the call is reported on standard
        ''' output and the user is told the program is not installed.</summary>
        Public Sub RunChild(ByVal strDll As String, ByVal strClasse As String, ByVal strTitolo As String, ByVal strDitta As String, ByVal strPar5 As String, ByVal strPar6 As String, ByVal oParam As CLE__CLDP, ByVal strParametri As String, ByVal bPar9 As Boolean, ByVal bPar10 As Boolean)
            Dim strPar As String = strParametri
            If oParam IsNot Nothing Then
                If oParam.strParam <> "" Then strPar &= oParam.strParam
                If oParam.strPar1 <> "" Then strPar &= " strPar1=" & oParam.strPar1
                If oParam.dPar1 <> 0 Then strPar &= " dPar1=" & oParam.dPar1.ToString
                If TypeOf oParam.ctlPar1 Is DataTable Then strPar &= " ctlPar1=" & CType(oParam.ctlPar1, DataTable).TableName & "(" & CType(oParam.ctlPar1, DataTable).Rows.Count & ")"
            End If
            Console.WriteLine(("RunChild " & strDll & " " & strClasse & " " & strPar.Trim).Trim)
            App.MsgBoxInfo("Il programma " & strDll & " " & strClasse & If(strTitolo <> "", " (" & strTitolo & ")", "") & " non è installato.")
        End Sub

        ''' <summary>The internal operator (ORGANIG) of the logged-in user, and the agent code of that user.</summary>
        Public Function RitornaCodorgaDaOpnome(ByVal strDitta As String, ByRef nCodcage As Integer) As Integer
            Dim dtt As DataTable = Db().OpenRecordset("SELECT ope_codcage FROM OPERAT WHERE ope_opnome = ?", "OPERAT", App.User.Nome)
            nCodcage = If(dtt.Rows.Count = 0, 0, NTSCInt(dtt.Rows(0)("ope_codcage")))
            Return NTSCInt(Db().ExecuteScalar("SELECT og_progr FROM ORGANIG WHERE og_coperat = ? AND og_tipork = 'I'", App.User.Nome))
        End Function

        ''' <summary>True when the logged-in user is a CRM operator, with the rights of that operator.</summary>
        Public Function IsCrmUser(ByVal strDitta As String, ByRef bAmm As Boolean, ByRef strAccvis As String, ByRef strAccmod As String, ByRef strRegvis As String, ByRef strRegmod As String) As Boolean
            Dim dtt As DataTable = Db().OpenRecordset("SELECT * FROM CRMOP WHERE cop_opnome = ?", "CRMOP", App.User.Nome)
            If dtt.Rows.Count = 0 Then Return False
            With dtt.Rows(0)
                bAmm = NTSCStr(!cop_amm) = "S"
                strAccvis = NTSCStr(!cop_accvis)
                strAccmod = NTSCStr(!cop_accmod)
                strRegvis = NTSCStr(!cop_regvis)
                strRegmod = NTSCStr(!cop_regmod)
            End With
            Return True
        End Function

        ''' <summary>Modules licensed to the company: none of the optional ones.</summary>
        Public Function ModuliDittaDitt(ByVal strDitta As String) As Integer
            Return 0
        End Function

        Public Function ModuliSupDittaDitt(ByVal strDitta As String) As Integer
            Return 0
        End Function

        ''' <summary>No entity runs on a remote server.</summary>
        Public Function Remoting(ByVal strNomProg As String, ByRef strRemoteServer As String, ByRef strRemotePort As String) As Boolean
            strRemoteServer = ""
            strRemotePort = ""
            Return False
        End Function

    End Class

End Namespace
