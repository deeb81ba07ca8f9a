' Declares public fields on a partial child form derived from FRM__CHIL, holding a CLECSGSER
' object, a CLE__CLDP object and a DataSet.
Option Strict Off
Option Explicit On

Imports System.Drawing.Imaging
Imports SytaVan.CLE__CLDP
Imports SytaVan.CLU4FUNC_Google
Imports SytaVan.CLU4FUNC_GMaps
Imports SytaVan.CLU4FUNC_Tties

Partial Public Class FRMCSGSER
    Inherits FRM__CHIL

    Public oCleGser As CLECSGSER
    Public oCallParams As CLE__CLDP

    ''' <summary>
    ''' Public and uninitialised here, so it stays Nothing until some code assigns it.
    ''' </summary>
    Public dsDati As DataSet

    Private components As System.ComponentModel.IContainer

End Class
