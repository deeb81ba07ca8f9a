' Declares, as one part of the partial form class FRMCSGSER, the public WithEvents fields for two
' groups of grid columns and for one grid and its view, and holds no logic of its own. Every field
' here is declared WithEvents, so a Handles clause in any part of the class can bind to its
' events. Each field holds Nothing until code assigns it an instance, so none of these objects can
' be used before that assignment has run.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils
Imports DevExpress.Utils.Menu

Imports DevExpress.XtraGrid.Views.Grid.ViewInfo

Partial Public Class FRMCSGSER
    Inherits FRM__CHIL

#Region " Column Properties "
    ''' <summary>
    ''' Fields with the le_ prefix form the first group. Being Public, they can be read and replaced
    ''' from outside the form, and assigning a new column to a WithEvents field moves any
    ''' Handles-bound handlers from the old object to the new one.
    ''' </summary>
    Public WithEvents le_stato As NTSGridColumn
    Public WithEvents le_desstato As NTSGridColumn
    Public WithEvents le_codfis As NTSGridColumn
    Public WithEvents le_pariva As NTSGridColumn
    Public WithEvents le_telef As NTSGridColumn
    Public WithEvents le_cell As NTSGridColumn
    Public WithEvents le_faxtlx As NTSGridColumn
    Public WithEvents le_email As NTSGridColumn
    Public WithEvents le_website As NTSGridColumn
    Public WithEvents le_webuid As NTSGridColumn
    Public WithEvents le_usaem As NTSGridColumn
    Public WithEvents le_contatt As NTSGridColumn
    Public WithEvents le_zona As NTSGridColumn
    Public WithEvents le_deszona As NTSGridColumn
    Public WithEvents le_categ As NTSGridColumn
    Public WithEvents le_descateg As NTSGridColumn
    Public WithEvents le_agente As NTSGridColumn
    Public WithEvents le_desagente As NTSGridColumn
    Public WithEvents le_agente2 As NTSGridColumn
    Public WithEvents le_desagente2 As NTSGridColumn
    Public WithEvents le_abi As NTSGridColumn
    Public WithEvents le_banc1 As NTSGridColumn
    Public WithEvents le_cab As NTSGridColumn
    Public WithEvents le_banc2 As NTSGridColumn
    Public WithEvents le_note As NTSGridColumn
    Public WithEvents le_note2 As NTSGridColumn
    Public WithEvents le_codling As NTSGridColumn
    Public WithEvents le_descodling As NTSGridColumn
    Public WithEvents le_status As NTSGridColumn
    Public WithEvents le_codcana As NTSGridColumn
    Public WithEvents le_descodcana As NTSGridColumn
    Public WithEvents le_conto As NTSGridColumn
    Public WithEvents le_desconto As NTSGridColumn
    Public WithEvents le_titolo As NTSGridColumn
    Public WithEvents le_codcptr As NTSGridColumn
    Public WithEvents le_descodcptr As NTSGridColumn
    Public WithEvents le_codpartn As NTSGridColumn
    Public WithEvents le_descodpartn As NTSGridColumn
    Public WithEvents le_opinc As NTSGridColumn
    Public WithEvents le_desopinc As NTSGridColumn
    Public WithEvents le_codperv As NTSGridColumn
    Public WithEvents le_descodperv As NTSGridColumn
    Public WithEvents le_coddest As NTSGridColumn
    Public WithEvents le_descoddest As NTSGridColumn
    Public WithEvents le_clascon As NTSGridColumn
    Public WithEvents le_desclascon As NTSGridColumn
    Public WithEvents le_listino As NTSGridColumn
    Public WithEvents le_deslistino As NTSGridColumn
    Public WithEvents le_privacy As NTSGridColumn
    Public WithEvents le_contattato As NTSGridColumn
    Public WithEvents le_nonint As NTSGridColumn
    Public WithEvents le_webpwd As NTSGridColumn
#End Region

#Region " Properties of List "
    ''' <summary>
    ''' grChia and grvChia are the only fields here not typed as NTSGridColumn, and being
    ''' WithEvents, grid-level and view-level events can be handled through Handles clauses just as
    ''' column events are.
    ''' </summary>
    Public WithEvents grChia As NTSGrid
    Public WithEvents grvChia As NTSGridView
    ''' <summary>
    ''' Fields with the op_ prefix form the second group, declared in the same region as grChia and
    ''' grvChia. Nothing in these declarations ties the columns to that view, so the link has to be
    ''' made wherever the objects are created and added.
    ''' </summary>
    Public WithEvents op_codchia As NTSGridColumn
    Public WithEvents op_datchia As NTSGridColumn
    Public WithEvents op_codlead As NTSGridColumn
    Public WithEvents op_descodlead As NTSGridColumn
    Public WithEvents op_numcontr As NTSGridColumn
    Public WithEvents op_respcl As NTSGridColumn
    Public WithEvents op_desrespcl As NTSGridColumn
    Public WithEvents op_persona As NTSGridColumn
    Public WithEvents op_oggetto As NTSGridColumn
    Public WithEvents op_codart As NTSGridColumn
    Public WithEvents op_descodart As NTSGridColumn
    Public WithEvents op_quant As NTSGridColumn
    Public WithEvents op_codtchi As NTSGridColumn
    Public WithEvents op_descodtchi As NTSGridColumn
    Public WithEvents op_codprob As NTSGridColumn
    Public WithEvents op_descodprob As NTSGridColumn
    Public WithEvents op_codperv As NTSGridColumn
    Public WithEvents op_descodperv As NTSGridColumn
    Public WithEvents op_opresp As NTSGridColumn
    Public WithEvents op_desopresp As NTSGridColumn
    Public WithEvents op_assegnato As NTSGridColumn
    Public WithEvents op_opinc As NTSGridColumn
    Public WithEvents op_desopinc As NTSGridColumn
    Public WithEvents op_apcomm As NTSGridColumn
    Public WithEvents op_commeca As NTSGridColumn
    Public WithEvents op_descommeca As NTSGridColumn
    Public WithEvents op_status As NTSGridColumn
    Public WithEvents op_codmsos As NTSGridColumn
    Public WithEvents op_descodmsos As NTSGridColumn
    Public WithEvents op_datchiu As NTSGridColumn
    ''' <summary>
    ''' op_contofat closes the op_ group. A new column needs a field like this one and also has to
    ''' be created and assigned, because the declaration alone leaves the field as Nothing.
    ''' </summary>
    Public WithEvents op_contofat As NTSGridColumn
#End Region

End Class
