' Stand-in for the ERP suite's entity base CLE__BASN (not its code): what every program's entity gets from
' the framework – the application object, the script engine and communication objects it is handed, and
' the RemoteEvent through which it sends messages to the form that uses it.
Namespace SytaVan

    Public Delegate Sub RemoteEventEventHandler(ByVal sender As Object, ByRef e As NTSEventArgs)

    Public Class CLE__BASN
        Public oApp As CLE__APP
        Public oScript As Object
        Public oCleComm As Object
        Public strParam As String = ""
        Public bRemoting As Boolean = False

        Public Event RemoteEvent As RemoteEventEventHandler

        Public Overridable Function Init(ByRef App As CLE__APP, ByRef oScriptEngine As Object, ByRef oCleLbmenu As Object, ByVal strPar As String, ByVal bRemot As Boolean, ByVal strRemoteServer As String, ByVal strRemotePort As String) As Boolean
            oApp = App
            oScript = oScriptEngine
            oCleComm = oCleLbmenu
            strParam = strPar
            bRemoting = bRemot
            Return True
        End Function

        ''' <summary>Sends a message to the form(s) listening on RemoteEvent.</summary>
        Protected Sub ThrowRemoteEvent(ByVal e As NTSEventArgs)
            RaiseEvent RemoteEvent(Me, e)
        End Sub

    End Class

End Namespace
