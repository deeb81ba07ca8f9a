' Stand-in for the ERP suite's function module CLN__STD (not its code): conversions, SQL quoting, error
' handling, dates and hours, the creation of a program's entity and the start of outside programs.
' Written from the callers in src/ only. Members of a Module are reached unqualified from namespace SytaVan.
Imports System.Globalization
Imports System.IO
Imports System.Reflection

Namespace SytaVan

    Public Module CLN__STD

        ' Longest document series the offers accept.
        Public SerieMaxLen As Integer = 3

        Private dttTrace As DateTime = DateTime.Now

        Public Function NTSCStr(ByVal oValore As Object) As String
            If oValore Is Nothing OrElse oValore Is DBNull.Value Then Return ""
            Return oValore.ToString
        End Function

        Public Function NTSCDec(ByVal oValore As Object) As Decimal
            If oValore Is Nothing OrElse oValore Is DBNull.Value Then Return 0
            If TypeOf oValore Is Boolean Then Return If(CBool(oValore), -1D, 0D)
            If TypeOf oValore Is IConvertible AndAlso Not TypeOf oValore Is String Then
                Try
                    Return Convert.ToDecimal(oValore, CultureInfo.CurrentCulture)
                Catch
                    Return 0
                End Try
            End If
            Dim strValore As String = oValore.ToString.Trim
            Dim dRis As Decimal = 0
            If Decimal.TryParse(strValore, NumberStyles.Number, CultureInfo.CurrentCulture, dRis) Then Return dRis
            If Decimal.TryParse(strValore, NumberStyles.Number, CultureInfo.InvariantCulture, dRis) Then Return dRis
            Return 0
        End Function

        Public Function NTSCInt(ByVal oValore As Object) As Integer
            Dim dValore As Decimal = NTSCDec(oValore)
            If dValore > Integer.MaxValue OrElse dValore < Integer.MinValue Then Return 0
            Return CInt(Math.Truncate(dValore))
        End Function

        ''' <summary>A date from a date, or from its text in the program's format or in ISO form; 01/01/1900 when empty.</summary>
        Public Function NTSCDate(ByVal oValore As Object) As Date
            If oValore Is Nothing OrElse oValore Is DBNull.Value Then Return New Date(1900, 1, 1)
            If TypeOf oValore Is Date Then Return CDate(oValore)
            Dim strValore As String = oValore.ToString.Trim
            Dim dtRis As Date
            If Date.TryParse(strValore, CultureInfo.CurrentCulture, DateTimeStyles.None, dtRis) Then Return dtRis
            If Date.TryParse(strValore, CultureInfo.InvariantCulture, DateTimeStyles.None, dtRis) Then Return dtRis
            Return New Date(1900, 1, 1)
        End Function

        ''' <summary>The text of a date written dd/mm/yyyy, in the program's short date format.</summary>
        Public Function IntSetDate(ByVal strData As String) As String
            Dim dtRis As Date
            If Date.TryParseExact(strData, "dd/MM/yyyy", CultureInfo.InvariantCulture, DateTimeStyles.None, dtRis) Then Return dtRis.ToShortDateString
            Return NTSCDate(strData).ToShortDateString
        End Function

        ''' <summary>A value as an SQL string literal.</summary>
        Public Function CStrSQL(ByVal oValore As Object) As String
            Return "'" & NTSCStr(oValore).Replace("'", "''") & "'"
        End Function

        ''' <summary>Hours written as hh.mm (sexagesimal) to hours and hundredths.</summary>
        Public Function ConvOra60Ora100(ByVal dOra As Decimal, ByVal nDecimali As Integer) As Decimal
            Dim dOre As Decimal = Math.Truncate(dOra)
            Dim dMinuti As Decimal = Math.Round((dOra - dOre) * 100, 0)
            Return Math.Round(dOre + dMinuti / 60, nDecimali)
        End Function

        ''' <summary>Hours and hundredths to hours written as hh.mm.</summary>
        Public Function ConvOra100Ora60(ByVal dOra As Decimal) As Decimal
            Dim dOre As Decimal = Math.Truncate(dOra)
            Dim dMinuti As Decimal = Math.Round((dOra - dOre) * 60, 0)
            If dMinuti >= 60 Then
                dOre += 1
                dMinuti -= 60
            End If
            Return dOre + dMinuti / 100
        End Function

        ''' <summary>Not a server-based session: the program runs on the user's own desktop.</summary>
        Public Function IsBis() As Boolean
            Return False
        End Function

        ''' <summary>Shows (when asked) and logs an error; returns its text.</summary>
        Public Function GestError(ByVal ex As Exception, ByVal oForm As Object, Optional ByVal strMsg As String = "", Optional ByVal oInfoError As Object = Nothing, Optional ByVal strLogFile As String = "", Optional ByVal bShow As Boolean = False) As String
            Dim strNome As String = If(oForm Is Nothing, "", oForm.GetType.Name & ": ")
            Dim strTesto As String = strNome & If(strMsg <> "", strMsg & vbCrLf, "") & ex.Message
            Console.Error.WriteLine("GestError " & strTesto & vbCrLf & ex.StackTrace)
            If strLogFile <> "" Then
                Try
                    File.AppendAllText(strLogFile, DateTime.Now.ToString("s") & " " & strTesto & vbCrLf & ex.StackTrace & vbCrLf)
                Catch
                End Try
            End If
            If bShow Then CLE__APP.Mostra(strTesto, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Return strTesto
        End Function

        ''' <summary>Creates the entity of this program that a child dll name stands for (BNxxxxxx → CLExxxxxx).</summary>
        Public Function NTSIstanziaDll(ByVal strServerDir As String, ByVal strNetDir As String, ByVal strDllChild As String, ByVal strDllEntity As String, ByRef oEntity As Object, ByRef strErrore As String) As Boolean
            Dim strClasse As String = "SytaVan.CLE" & Mid(strDllChild, 3)
            For Each asm As Assembly In AppDomain.CurrentDomain.GetAssemblies()
                Dim tp As Type = asm.GetType(strClasse, False)
                If tp IsNot Nothing Then
                    Try
                        oEntity = Activator.CreateInstance(tp)
                        Return True
                    Catch ex As Exception
                        strErrore = ex.Message
                        Return False
                    End Try
                End If
            Next
            strErrore = "Classe " & strClasse & " (" & strDllEntity & ") non presente"
            Return False
        End Function

        ''' <summary>Opens a file or an address with the desktop.</summary>
        Public Sub NTSProcessStart(ByVal strFile As String, ByVal strArgomenti As String)
            Console.WriteLine("ProcessStart " & strFile & If(strArgomenti <> "", " " & strArgomenti, ""))
            Try
                Process.Start(New ProcessStartInfo(strFile, strArgomenti) With {.UseShellExecute = True})
            Catch ex As Exception
                Console.Error.WriteLine("ProcessStart " & strFile & ": " & ex.Message)
            End Try
        End Sub

        ''' <summary>Opens an address on the client of a server-based session: here the desktop itself.</summary>
        Public Sub IS_ExecOnSbc(ByVal strPar1 As String, ByVal strUrl As String)
            NTSProcessStart(strUrl, "")
        End Sub

        Public Sub TraceStart()
            dttTrace = DateTime.Now
        End Sub

        Public Sub TraceNow(ByVal strMsg As String)
            Trace.WriteLine(strMsg & " " & (DateTime.Now - dttTrace).TotalMilliseconds.ToString("0") & " ms")
        End Sub

    End Module

    ''' <summary>Numbers of the suite's tables, as the forms pass them to NTSSetParamTabe.</summary>
    Public NotInheritable Class CLE__CLISR
        Public Const ARTICO As Integer = 1
        Public Const COMMECA As Integer = 10
        Public Const LEADS As Integer = 14
        Public Const TCHI As Integer = 346
    End Class

End Namespace
