' Opens the offer-management child window for the offer row selected in grvToff, passing its year,
' series, number and version as a semicolon-separated "APRI" parameter string. When the child runs
' modally, the offers are selected again into dsDati after it closes, rebound to grToff, and the
' form state is set to 6. Any exception is passed to GestError.
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices

Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.BandedGrid

Imports SytaVan.CLN__STD
Imports SytaVan.CLE__CLDP
Imports SytaVan.CLE__STD
Imports SytaVan.CLDP__NET
Imports SytaVan.CLD__MENU
Imports SytaVan.CLE__MENU
Imports SytaVan.CLD__FRWK

Partial Public Class FRMCSGSER
  Inherits FRM__CHIL

#Region "Designer zone - Do not modify"
  '------------------------------------------------------------------------------
  ' AREA RISERVATA AL DISEGNATORE: NON INSERIRVI MODIFICHE MANUALI
  '------------------------------------------------------------------------------
  '------------------------------------------------------------------------------
#End Region

  '----------------------------------------------------------------------------
  Public Overridable Sub GestioneOfferte(ByVal bNew As Boolean)
    Dim sParametri As String = ""
    Dim sScripting As String

    Try

      ' Unless bNew is set, nothing happens while the offers toolbar button is up.
      If Not bNew And _
         Not tlbVisOfferte.Down Then Exit Sub

      If grToff.Visible Then
        If Not bNew And dsDati.Tables("DATI").Rows.Count = 0 Then Exit Sub
      End If

      ' With an empty DATI table there is no current row to read the keys from, so the method
      ' stops here.
      If dsDati.Tables("DATI").Rows.Count = 0 Then Exit Sub


      '-- apertura form ordini/offerte clienti
      '-------------------------------------------
      sParametri = "APRI;" & _
                   Microsoft.VisualBasic.Right("".PadLeft(4, "0"c) & CLN__STD.NTSCStr(grvToff.NTSGetCurrentDataRow().Item("td_anno")), 4) & _
                   ";" & _
                   CLN__STD.NTSCStr(grvToff.NTSGetCurrentDataRow().Item("td_serie")) & _
                   ";" & _
                   Microsoft.VisualBasic.Right("".PadLeft(9, "0"c) & CLN__STD.NTSCStr(grvToff.NTSGetCurrentDataRow().Item("td_numord")), 9) & _
                   ";" & _
                   Microsoft.VisualBasic.Right("".PadLeft(9, "0"c) & CLN__STD.NTSCStr(grvToff.NTSGetCurrentDataRow().Item("td_vers")), 9) & _
                   ";"

      ' Year is zero-padded and cut to 4 characters, number and version to 9 (year 24 gives
      ' "0024", number 15 gives "000000015"), and series is passed as is; both closing arguments
      ' are the inverse of tlbNoModal.
      oMenu.RunChild("BSCRGSOF", _
                   "CLSCRGSOF", "Gestione Offerte", DittaCorrente, "", "", Nothing, sParametri, _
                      Not tlbNoModal.Checked, Not tlbNoModal.Checked)

      ' In non-modal mode control returns at once, so the grid is not refreshed.
      If tlbNoModal.Checked Then Exit Sub

      '----- SE IL PANNELLO E' INVISIBILE O IL TASTO NON E' PREMUTO, NON EFFETTUARE LA SELEZIONE
      '------------------------------------------------------------------------------------------
      If Not (Me.pnGrid.Visible = True And Me.tlbVisOfferte.Down = True) Then Exit Sub

      ' If selection fails, the toolbar toggles are cleared and the grid is not rebound.
      If Not oCleGser.SelezionaOfferte(dsDati) Then
        TogliCheckPulsantiToolBar()
        Exit Sub
      End If

      ' grToff is rebound to dcDati only after AssegnaDataSet runs.
      AssegnaDataSet()
      grToff.DataSource = dcDati
      SetStato(6)

      Exit Sub

    Catch ex As Exception
      ' GestError receives the form, the app's error info and its log file.
      sScripting = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
    End Try
  End Sub

End Class
