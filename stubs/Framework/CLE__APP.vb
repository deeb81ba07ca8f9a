' Stand-in for the ERP suite's application object CLE__APP (not its code): company, operator, folders and
' formats from the program's settings, the message boxes and the texts. Tr hands back the given Italian
' text, without the marks of its variable parts. For tests only, RegistraMessaggi makes the message boxes
' record their text and give a preset answer instead of waiting for a person; nothing but a test's own call
' sets it.
Namespace SytaVan

    Public Class CLE__APP_User
        Public Nome As String = ""
    End Class

    Public Class CLE__APP
        Public Ditta As String = ""
        Public User As New CLE__APP_User
        Public ServerDir As String = ""
        Public NetDir As String = ""
        Public ChildImageDir As String = ""
        Public InfoError As Object = Nothing
        Public ErrorLogFile As String = ""
        Public NDecSuTempiDiba As Integer = 2
        Public ValutaCorrente As String = "EUR"
        Public FormatQta As String = "#,##0.000"
        Public FormatSconti As String = "0.00"
        Public SO_TYPE As String = "WIN"
        ' The SQLite file of the program and the file where the menu keeps the settings.
        Public DbFile As String = ""
        Public SettingsFile As String = ""

        ' Test switch: when set, messages are recorded here and answered with RispostaTest.
        Public Shared Messaggi As List(Of String) = Nothing
        Public Shared RispostaTest As DialogResult = DialogResult.Yes

        Public Shared Sub RegistraMessaggi(ByVal risposta As DialogResult)
            Messaggi = New List(Of String)
            RispostaTest = risposta
        End Sub

        Friend Shared Function Mostra(ByVal strMsg As String, ByVal btn As MessageBoxButtons, ByVal icon As MessageBoxIcon, ByVal defBtn As MessageBoxDefaultButton) As DialogResult
            If Messaggi IsNot Nothing Then
                Messaggi.Add(strMsg)
                If btn = MessageBoxButtons.OK Then Return DialogResult.OK
                Return RispostaTest
            End If
            Return MessageBox.Show(strMsg, "SytaVan", btn, icon, defBtn)
        End Function

        ''' <summary>The text to show: the given one, without the | that mark its variable parts.</summary>
        Public Function Tr(ByVal oForm As Object, ByVal lId As Long, ByVal strTesto As String) As String
            Return strTesto.Replace("|", "")
        End Function

        Public Sub MsgBoxErr(ByVal strMsg As String)
            Mostra(strMsg, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Sub

        Public Sub MsgBoxInfo(ByVal strMsg As String)
            Mostra(strMsg, MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        End Sub

        Public Function MsgBoxInfoYesNo_DefNo(ByVal strMsg As String) As DialogResult
            Return Mostra(strMsg, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
        End Function

        Public Function MsgBoxInfoYesNo_DefYes(ByVal strMsg As String) As DialogResult
            Return Mostra(strMsg, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
        End Function

        Public Function MsgBoxInfoYesNoCancel_DefYes(ByVal strMsg As String) As DialogResult
            Return Mostra(strMsg, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
        End Function

        ''' <summary>Checks an Italian tax code: nTipo 2 = partita IVA (11 digits), 3 = codice fiscale
        ''' (16 characters, or the 11 digits of a company).</summary>
        Public Function CheckCfpi(ByVal nTipo As Integer, ByVal strCodice As String) As Boolean
            strCodice = strCodice.Trim.ToUpper
            If strCodice.Length = 11 Then Return CheckPartitaIva(strCodice)
            If nTipo = 2 OrElse strCodice.Length <> 16 Then Return False
            Dim strDispari As String = "BAKPLCQDREVOSFTGUHMINJWZYX"
            Dim nSomma As Integer = 0
            For i As Integer = 0 To 14
                Dim c As Char = strCodice(i)
                If Not Char.IsLetterOrDigit(c) Then Return False
                Dim nVal As Integer = If(Char.IsDigit(c), AscW(c) - AscW("0"c), AscW(c) - AscW("A"c))
                If i Mod 2 = 0 Then
                    nSomma += strDispari.IndexOf(ChrW(AscW("A"c) + nVal))
                Else
                    nSomma += nVal
                End If
            Next
            Return strCodice(15) = ChrW(AscW("A"c) + nSomma Mod 26)
        End Function

        Private Shared Function CheckPartitaIva(ByVal strCodice As String) As Boolean
            Dim nSomma As Integer = 0
            For i As Integer = 0 To 10
                If Not Char.IsDigit(strCodice(i)) Then Return False
                Dim n As Integer = AscW(strCodice(i)) - AscW("0"c)
                If i Mod 2 = 1 Then
                    n *= 2
                    If n > 9 Then n -= 9
                End If
                nSomma += n
            Next
            Return nSomma Mod 10 = 0
        End Function

    End Class

End Namespace
