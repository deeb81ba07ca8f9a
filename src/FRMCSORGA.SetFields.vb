' Prepares the form's controls for a new entry, optionally first obtaining a fresh progressive
' number through oCleGser. It then sets the type code from lConto, a default validity date range
' and blank or default contact fields. Finally it passes the personal-detail controls and the
' delete button to GctlSetVisEnab with False. Any exception is handed to GestError.
Imports System.Data.SqlClient
Imports SytaVan.CLN__STD
Imports SytaVan.FUN__OCX

Partial Public Class FRMCSORGA
    Inherits SytaVan.FRM__CHIL


    Public Overridable Sub SetFields(ByVal bDaRipristina As Boolean)
        Dim lProg As Integer = 0
        Dim sMsg As String = ""

        Try
            ' When bDaRipristina is True, the number already in edProgr is kept.
            If bDaRipristina = False Then

                lProg = oCleGser.LegNuma("OG", " ", 0)

                ' The value read by LegNuma is passed to AggNuma, and its return replaces it; a
                ' message in sMsg is shown but does not stop the reset.
                lProg = oCleGser.AggNuma("OG", " ", 0, lProg, sMsg)

                If sMsg.Trim <> "" Then oApp.MsgBoxInfo(sMsg)

                edProgr.Text = lProg.ToString
            End If

            ' An lConto of 0 gives "L"; any other value, such as 5, gives "I".
            edTipork.Text = IIf(lConto = 0, "L", "I").ToString
            edConto.Text = lConto.ToString
            edCoddest.Text = "0"
            edSede.Text = " "
            edDivis.Text = " "
            edRep.Text = " "
            edCodruaz.Text = " "
            edCodcont.Text = "0"
            edTelef.Text = ""
            edFax.Text = ""
            edEmail.Text = ""
            edDtiniz.Text = IntSetDate("01/01/1900")
            edDtfine.Text = IntSetDate("31/12/2099")

            edCell.Text = ""

            edDescont.Text = " "
            edDescont2.Text = ""
            edTitolo.Text = ""

            edIndir.Text = ""

            edCap.Text = ""
            edCitta.Text = ""
            edProv.Text = ""
            edStato.Text = ""
            edDatnasc.Text = ""
            cbSesso.SelectedValue = "M"
            edMansioni.Text = ""

            cbUsaem.SelectedValue = "N"

            GctlSetVisEnab(edDescont, False)
            GctlSetVisEnab(edDescont2, False)
            GctlSetVisEnab(edTitolo, False)
            GctlSetVisEnab(edIndir, False)
            GctlSetVisEnab(edCap, False)
            GctlSetVisEnab(edCitta, False)
            GctlSetVisEnab(edProv, False)
            GctlSetVisEnab(edStato, False)
            GctlSetVisEnab(edDatnasc, False)

            GctlSetVisEnab(cbSesso, False)
            GctlSetVisEnab(cbUsaem, False)
            GctlSetVisEnab(tlbCancella, False)

        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub

End Class
