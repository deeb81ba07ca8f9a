' Declares, as part of the form class FRMCSGSER, the public grid and column fields of several
' grids; the file holds no logic of its own. Each field is declared WithEvents, so any method of
' the partial class with a Handles clause naming one of these fields is attached to that object's
' events. That attachment moves whenever a new object is assigned to the field. Until something
' assigns a field it stays Nothing, and no handler for it can run before then.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Utils

Imports SytaVan.CLEN__STRW
Imports SytaVan.CLEN__MISC
Imports SytaVan.CLE__CLDP
Imports SytaVan.LIBSTD__Enums

Partial Public Class FRMCSGSER
    Inherits FRM__CHIL

    ''' <summary>
    ''' The op_ columns are declared alone, with no grid or view field alongside them in this file.
    ''' Many of their suffixes recur in the op1_ set further down (note, rma, arrmat, restmat,
    ''' codcfam), so a change to one set's column fields may need a matching change in the other.
    ''' </summary>
    Public WithEvents op_descontofat As NTSGridColumn
    Public WithEvents op_contofatf As NTSGridColumn
    Public WithEvents op_descontofatf As NTSGridColumn
    Public WithEvents op_idprepag As NTSGridColumn
    Public WithEvents op_codcena As NTSGridColumn
    Public WithEvents op_descodcena As NTSGridColumn

    Public WithEvents op_codcfam As NTSGridColumn
    Public WithEvents op_descodcfam As NTSGridColumn

    Public WithEvents op_note As NTSGridColumn
    Public WithEvents op_rma As NTSGridColumn
    Public WithEvents op_arrmat As NTSGridColumn
    Public WithEvents op_restmat As NTSGridColumn


    Public WithEvents op_prior As NTSGridColumn


    ''' <summary>
    ''' grChi1 and grvChi1 pair a grid with its view. The op1_ column fields that follow share the
    ''' same numeric suffix in their prefix, while the op_ fields above do not.
    ''' </summary>
    Public WithEvents grChi1 As NTSGrid
    Public WithEvents grvChi1 As NTSGridView
    Public WithEvents op1_codchia As NTSGridColumn
    Public WithEvents op1_datchia As NTSGridColumn
    Public WithEvents op1_prior As NTSGridColumn
    Public WithEvents op1_codlead As NTSGridColumn
    ''' <summary>
    ''' As throughout these declarations, a code column such as codlead is followed by a
    ''' des-prefixed partner (descodlead). Keep these pairs together when adding or removing fields.
    ''' </summary>
    Public WithEvents op1_descodlead As NTSGridColumn
    Public WithEvents op1_numcontr As NTSGridColumn
    Public WithEvents op1_respcl As NTSGridColumn
    Public WithEvents op1_desrespcl As NTSGridColumn
    Public WithEvents op1_persona As NTSGridColumn
    Public WithEvents op1_oggetto As NTSGridColumn
    Public WithEvents op1_codart As NTSGridColumn
    Public WithEvents op1_descodart As NTSGridColumn
    Public WithEvents op1_quant As NTSGridColumn


    Public WithEvents op1_codtchi As NTSGridColumn
    Public WithEvents op1_descodtchi As NTSGridColumn


    Public WithEvents op1_codprob As NTSGridColumn
    Public WithEvents op1_descodprob As NTSGridColumn
    Public WithEvents op1_codperv As NTSGridColumn
    Public WithEvents op1_descodperv As NTSGridColumn
    Public WithEvents op1_opresp As NTSGridColumn
    Public WithEvents op1_desopresp As NTSGridColumn

    Public WithEvents op1_assegnato As NTSGridColumn


    Public WithEvents op1_opinc As NTSGridColumn
    Public WithEvents op1_desopinc As NTSGridColumn


    Public WithEvents op1_apcomm As NTSGridColumn
    Public WithEvents op1_commeca As NTSGridColumn
    Public WithEvents op1_descommeca As NTSGridColumn
    Public WithEvents op1_status As NTSGridColumn
    Public WithEvents op1_codmsos As NTSGridColumn
    Public WithEvents op1_descodmsos As NTSGridColumn
    Public WithEvents op1_datchiu As NTSGridColumn
    Public WithEvents op1_contofat As NTSGridColumn
    Public WithEvents op1_descontofat As NTSGridColumn
    Public WithEvents op1_contofatf As NTSGridColumn
    Public WithEvents op1_descontofatf As NTSGridColumn
    Public WithEvents op1_idprepag As NTSGridColumn
    Public WithEvents op1_codcena As NTSGridColumn
    Public WithEvents op1_descodcena As NTSGridColumn

    Public WithEvents op1_codcfam As NTSGridColumn
    Public WithEvents op1_descodcfam As NTSGridColumn

    Public WithEvents op1_note As NTSGridColumn
    Public WithEvents op1_rma As NTSGridColumn
    Public WithEvents op1_arrmat As NTSGridColumn
    Public WithEvents op1_restmat As NTSGridColumn
    ''' <summary>
    ''' The op1_ap columns reuse suffixes from the ap_ columns of grAttp below, such as codattp,
    ''' oggetto, dataprev and oraprev, with an extra ap in their prefix.
    ''' </summary>
    Public WithEvents op1_apcodattp As NTSGridColumn
    Public WithEvents op1_apoggetto As NTSGridColumn
    Public WithEvents op1_apdataprev As NTSGridColumn
    Public WithEvents op1_aporaprev As NTSGridColumn
    Public WithEvents op1_apopinc As NTSGridColumn
    Public WithEvents op1_apdesopinc As NTSGridColumn
    Public WithEvents op1_appersona As NTSGridColumn
    Public WithEvents op1_apluogo As NTSGridColumn
    Public WithEvents op1_apunmis As NTSGridColumn
    Public WithEvents op1_apseqgiro As NTSGridColumn
    Public WithEvents op1_apnote As NTSGridColumn
    ''' <summary>
    ''' grAttp and grvAttp are a second grid and view pair. Their columns use the ap_ prefix, and
    ''' each is typed NTSGridColumn like every other column here.
    ''' </summary>
    Public WithEvents grAttp As NTSGrid
    Public WithEvents grvAttp As NTSGridView
    Public WithEvents ap_codattp As NTSGridColumn
    Public WithEvents ap_dataprev As NTSGridColumn
    Public WithEvents ap_oraprev As NTSGridColumn
    Public WithEvents ap_oggetto As NTSGridColumn
    Public WithEvents ap_codlead As NTSGridColumn
    Public WithEvents ap_descodlead As NTSGridColumn
    Public WithEvents ap_codtaco As NTSGridColumn
End Class
