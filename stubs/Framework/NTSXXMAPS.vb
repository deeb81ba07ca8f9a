' Stand-in for the ERP suite's map control NTSXXMAPS (not its code). A map renderer can't be had: this is a
' plain panel that lists the jobs it is handed in dttJobs and the technicians it is asked to show, and
' raises Job_Click (TipoEvento "CLICK_SX", Message = the job's description) when the user clicks a job.
Namespace SytaVan

    Public Delegate Sub NTSXXMAPSJobClickEventHandler(ByVal sender As Object, ByRef e As NTSEventArgs)

    Public Class NTSXXMAPS
        Inherits UserControl

        Public Property strNomeCampo As String = ""
        Public Property dttJobs As DataTable

        Public Event Job_Click As NTSXXMAPSJobClickEventHandler

        Private ReadOnly lbTitolo As New Label With {.Dock = DockStyle.Top, .Height = 20}
        Private ReadOnly lbTecnici As New Label With {.Dock = DockStyle.Bottom, .Height = 40}
        Private WithEvents lsJobs As New ListBox With {.Dock = DockStyle.Fill, .IntegralHeight = False}

        Public Sub New()
            dttJobs = New DataTable("JOBS")
            For Each strCol As String In New String() {"xx_key", "xx_tooltip", "xx_descr", "xx_luogo", "xx_prior", "xx_confermata", "xx_assegn", "xx_ordin",
                                                       "xx_user", "xx_user1", "xx_user2", "xx_user3", "xx_user4", "xx_user5", "xx_user6", "xx_user7", "xx_user8",
                                                       "xx_color", "xx_color1", "xx_color2", "xx_color3", "xx_color4", "xx_color5", "xx_color6", "xx_color7", "xx_color8"}
                dttJobs.Columns.Add(strCol, GetType(String))
            Next
            dttJobs.Columns.Add("xx_dtscad", GetType(Date))
            dttJobs.Columns.Add("xx_insolu", GetType(Integer))
            Controls.Add(lsJobs)
            Controls.Add(lbTecnici)
            Controls.Add(lbTitolo)
        End Sub

        Public Sub NTSSetParam(ByVal oMenu As CLE__MENU, ByVal strDescr As String, ByVal strNomProg As String, ByVal oParam As Object)
            lbTitolo.Text = strDescr
        End Sub

        ''' <summary>Shows the jobs of dttJobs: place, due date and description.</summary>
        Public Sub ShowJobsPosition()
            lsJobs.Items.Clear()
            For Each dr As DataRow In dttJobs.Rows
                lsJobs.Items.Add(New VoceJob(dr))
            Next
        End Sub

        ''' <summary>Shows the technicians of the list (quoted codes, comma ended); the last one is named first.</summary>
        Public Sub ShowUsersPosition(ByVal strTecnici As String, ByVal strUltimoTecnico As String)
            Dim strElenco As String = strTecnici.Replace("'", "").TrimEnd(","c)
            lbTecnici.Text = If(strElenco = "", "", "Tecnici: " & strElenco & If(strUltimoTecnico <> "", " (ultimo: " & strUltimoTecnico & ")", ""))
        End Sub

        ''' <summary>Brings the job of that key into view.</summary>
        Public Sub CentraCartinaSuJob(ByVal strCodattp As String)
            For i As Integer = 0 To lsJobs.Items.Count - 1
                If NTSCStr(CType(lsJobs.Items(i), VoceJob).drJob("xx_key")) = strCodattp Then
                    lsJobs.SelectedIndex = i
                    Exit For
                End If
            Next
        End Sub

        Private Sub lsJobs_MouseClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles lsJobs.MouseClick
            Dim i As Integer = lsJobs.IndexFromPoint(e.Location)
            If i < 0 Then Return
            Dim ev As New NTSEventArgs(If(e.Button = MouseButtons.Left, "CLICK_SX", "CLICK_DX"), NTSCStr(CType(lsJobs.Items(i), VoceJob).drJob("xx_descr")))
            RaiseEvent Job_Click(Me, ev)
        End Sub

        Private Class VoceJob
            Public ReadOnly drJob As DataRow

            Public Sub New(ByVal dr As DataRow)
                drJob = dr
            End Sub

            Public Overrides Function ToString() As String
                Return NTSCStr(drJob("xx_luogo")) & " – " & NTSCDate(drJob("xx_dtscad")).ToShortDateString & " – " & NTSCStr(drJob("xx_descr")).Replace(vbCrLf, " ")
            End Function
        End Class

    End Class

End Namespace
