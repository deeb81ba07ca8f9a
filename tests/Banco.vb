Imports System.IO

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The test bench: a fresh database and settings file in a folder of its own, the console started as
''' Sub Main starts it, the messages recorded instead of shown, and the modal dialogs answered by the test.
''' </summary>
Public Class Banco
    Implements IDisposable

    Public ReadOnly strDir As String
    Public ReadOnly strDbFile As String
    Public ReadOnly strSettingsFile As String
    Public frmGser As FRMCSGSER

    Public Sub New()
        strDir = Path.Combine(Path.GetTempPath(), "sytavan-" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(strDir)
        strDbFile = Path.Combine(strDir, "SytaVan.db")
        strSettingsFile = Path.Combine(strDir, "SytaVan.settings")
        Start.CreaDatabase(strDbFile)
        CLE__APP.RegistraMessaggi(DialogResult.Yes)
    End Sub

    ''' <summary>Starts the console as the program does, and shows it (its Load runs).</summary>
    Public Function Avvia(Optional ByVal strUser As String = "admin") As FRMCSGSER
        frmGser = Start.AvviaConsole(strDbFile, strSettingsFile, "DEMO", strUser)
        Assert.NotNull(frmGser)
        frmGser.Show()
        Application.DoEvents()
        Return frmGser
    End Function

    Public Sub Sql(ByVal strSQL As String, ByVal ParamArray oPar() As Object)
        Call New CLD__BASE(strDbFile).Execute(strSQL, oPar)
    End Sub

    Public Function Righe(ByVal strSQL As String, ByVal ParamArray oPar() As Object) As DataTable
        Return New CLD__BASE(strDbFile).OpenRecordset(strSQL, "T", oPar)
    End Function

    Public ReadOnly Property Messaggi As List(Of String)
        Get
            Return CLE__APP.Messaggi
        End Get
    End Property

    ''' <summary>Answers the next modal dialog of type T: the action runs on it once it is shown.</summary>
    Public Shared Sub Rispondi(Of T As Form)(ByVal azione As Action(Of T))
        Dim tmr As New Timer With {.Interval = 50}
        AddHandler tmr.Tick, Sub()
                                 For Each frm As Form In Application.OpenForms
                                     If TypeOf frm Is T AndAlso frm.Visible Then
                                         tmr.Stop()
                                         tmr.Dispose()
                                         azione(CType(frm, T))
                                         Exit For
                                     End If
                                 Next
                             End Sub
        tmr.Start()
    End Sub

    ''' <summary>What the action writes on standard output (the RunChild and ProcessStart lines).</summary>
    Public Shared Function Uscita(ByVal azione As Action) As String
        Dim swOut As New StringWriter
        Dim twPrima As TextWriter = Console.Out
        Console.SetOut(swOut)
        Try
            azione()
        Finally
            Console.SetOut(twPrima)
        End Try
        Return swOut.ToString
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each frm As Form In Application.OpenForms.Cast(Of Form).ToList
            frm.Dispose()
        Next
        CLE__APP.Messaggi = Nothing
        Try
            Directory.Delete(strDir, True)
        Catch
        End Try
    End Sub

End Class
