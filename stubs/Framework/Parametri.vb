' Stand-in for the ERP suite's framework (not its code): the parameter objects a child program is handed
' (CLE__CLDP call parameters, CLE__EVNT shared controls, CLE__PATB zoom parameters) and the event arguments
' of the framework (NTSEventArgs). Written from the callers in src/ only.
Namespace SytaVan

    ''' <summary>Parameters handed to a child program by Init and RunChild.</summary>
    Public Class CLE__CLDP
        Public ctlPar1 As Object = Nothing
        Public strParam As String = ""
        Public dPar1 As Decimal = 0
        Public strPar1 As String = ""
        Public Ditta As String = ""
        Public bAddNew As Boolean = False
        Public strNomProg As String = ""
    End Class

    ''' <summary>Controls shared between a host and its child programs; the console uses none of them.</summary>
    Public Class CLE__EVNT
    End Class

    ''' <summary>Parameters of a zoom (pick list): what goes in, and what the chosen row hands back.</summary>
    Public Class CLE__PATB
        Public lContoCF As Integer = 0
        Public strDescr As String = ""
        Public strTipo As String = ""
        Public strOut As String = ""
        Public strAlfpar As String = ""
        Public bVisGriglia As Boolean = False
        Public bTipoProposto As Boolean = False
    End Class

    ''' <summary>Arguments of the framework's events (entity RemoteEvent, map Job_Click).</summary>
    Public Class NTSEventArgs
        Inherits EventArgs
        Public Property TipoEvento As String = ""
        Public Property Message As String = ""

        Public Sub New()
        End Sub

        Public Sub New(strTipoEvento As String, strMessage As String)
            TipoEvento = strTipoEvento
            Message = strMessage
        End Sub
    End Class

End Namespace
