' Stand-in for the ERP suite's planner control NTSXXPLAN (not its code). A planner can't be had: this is a
' plain panel with the agenda's title that lists the operators it is handed (ctlPar1: a table with "cod"
' and "val").
Namespace SytaVan

    Public Class NTSXXPLAN
        Inherits UserControl

        Public Property strNomeCampo As String = ""

        Private ReadOnly lbTitolo As New Label With {.Dock = DockStyle.Top, .Height = 20}
        Private ReadOnly lsOperatori As New ListBox With {.Dock = DockStyle.Fill, .IntegralHeight = False}

        Public Sub New()
            Controls.Add(lsOperatori)
            Controls.Add(lbTitolo)
        End Sub

        Public Sub NTSSetParam(ByVal oMenu As CLE__MENU, ByVal strDescr As String, ByVal strUtente As String, ByVal strNomProg As String, ByVal bFlag As Boolean, ByVal oParam As CLE__CLDP)
            lbTitolo.Text = strDescr.Replace("|", "")
            lsOperatori.Items.Clear()
            If oParam Is Nothing OrElse Not TypeOf oParam.ctlPar1 Is DataTable Then Return
            For Each dr As DataRow In CType(oParam.ctlPar1, DataTable).Rows
                lsOperatori.Items.Add(NTSCStr(dr("cod")) & " – " & NTSCStr(dr("val")))
            Next
        End Sub

    End Class

End Namespace
