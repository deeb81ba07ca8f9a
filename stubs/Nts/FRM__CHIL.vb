' Stand-in for the ERP suite's child-form base FRM__CHIL (not its code): what every form of a child
' program gets from the framework – the host menu and application, the company, the tooltip settings, the
' helpers for showing/enabling controls and for zooms, the creation of the program's other forms and the
' display of the messages its entity sends. Written from the callers in src/ only.
' No user rules, default values or scripts exist here: GctlSetRoules/GctlApplicaDefaultValue have nothing
' to apply and NTSScriptExec runs nothing.
Imports System.ComponentModel
Imports System.Reflection
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors

Namespace SytaVan

    Public Class FRM__CHIL
        Inherits Form

#Region "Dichiarazioni"
        Public oMenu As CLE__MENU
        Public oApp As CLE__APP
        Public DittaCorrente As String = ""
        Public GctlTipoDoc As String = ""
        Public frmPopup As New DevExpress.Utils.ToolTipController
        Public frmAuto As New DevExpress.Utils.ToolTipController
        Public dttSmartArt As New DataTable
        ' Script engine and remote server of the entity: none here.
        Public oScript As Object = Nothing
        Public bRemoting As Boolean = False
        Public strRemoteServer As String = ""
        Public strRemotePort As String = ""

        Private bInFormLoad As Boolean
#End Region

        Public Sub New()
            MyBase.New()
            ' The function keys reach the form's KeyDown handlers whatever control has the focus.
            KeyPreview = True
        End Sub

        ''' <summary>True while the form's Load handlers run.</summary>
        Public ReadOnly Property NTSInFormLoad As Boolean
            Get
                Return bInFormLoad
            End Get
        End Property

        ' F1 asks the suite for the help of the form, which is not part of this program: it is reported as
        ' the suite's other programs are.
        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If e.KeyData <> Keys.F1 OrElse e.Handled Then Return
            e.Handled = True
            Console.WriteLine("Help " & Me.GetType.Name)
            CLE__APP.Mostra("La guida di " & Me.GetType.Name & " non è installata.", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        End Sub

        Protected Overrides Sub OnLoad(ByVal e As EventArgs)
            bInFormLoad = True
            Try
                MyBase.OnLoad(e)
            Finally
                bInFormLoad = False
            End Try
        End Sub

#Region "Controlli"
        ''' <summary>Begins (bEndInit False) or ends (True) the set-up of the controls inside ctrl: the
        ''' grids and other controls that can hold back their updates do so in between.</summary>
        Public Sub InitControlsBeginEndInit(ByVal ctrl As Control, ByVal bEndInit As Boolean)
            For Each ctl As Control In ctrl.Controls
                InitControlsBeginEndInit(ctl, bEndInit)
                Dim si As ISupportInitialize = TryCast(ctl, ISupportInitialize)
                If si IsNot Nothing Then
                    If bEndInit Then si.EndInit() Else si.BeginInit()
                End If
            Next
        End Sub

        ''' <summary>Runs the user script of an event: there is no script engine, nothing runs.</summary>
        Public Function NTSScriptExec(ByVal strEvento As String, ByVal oForm As Object, ByVal oParam As Object) As Object
            Return Nothing
        End Function

        ''' <summary>Applies the user's rules on the controls: no rules are defined here.</summary>
        Public Sub GctlSetRoules()
        End Sub

        ''' <summary>Applies the user's default values to the controls: none are defined here.</summary>
        Public Sub GctlApplicaDefaultValue(ByVal bFlag As Boolean)
        End Sub

        ''' <summary>Shows and enables a control or a bar item, as far as the user's rules allow (no rules
        ''' here, so it is always shown and enabled). The callers pass True or False for the same purpose.</summary>
        Public Sub GctlSetVisEnab(ByVal oCtrl As Object, ByVal bFlag As Boolean)
            If TypeOf oCtrl Is Control Then
                CType(oCtrl, Control).Visible = True
                CType(oCtrl, Control).Enabled = True
            ElseIf TypeOf oCtrl Is BarItem Then
                NTSBarItem.ImpostaVisibile(CType(oCtrl, BarItem), True)
                CType(oCtrl, BarItem).Enabled = True
            End If
        End Sub
#End Region

#Region "Validazione e zoom"
        ''' <summary>The control with the focus inside ctrlParent (the innermost one); Nothing when the
        ''' focus is elsewhere.</summary>
        Public Function NTSFindControlFocused(ByVal ctrlParent As Control) As Control
            If ctrlParent Is Nothing OrElse Not ctrlParent.ContainsFocus Then Return Nothing
            Dim ctl As Control = ctrlParent
            Do
                Dim ctlFiglio As Control = Nothing
                For Each c As Control In ctl.Controls
                    If c.ContainsFocus Then
                        ctlFiglio = c
                        Exit For
                    End If
                Next
                If ctlFiglio Is Nothing Then Exit Do
                ctl = ctlFiglio
            Loop
            If ctl Is ctrlParent Then Return Nothing
            Return ctl
        End Function

        ''' <summary>The editor a control belongs to (itself or the editor hosting it).</summary>
        Private Function EditorDi(ByVal ctl As Control) As BaseEdit
            Do While ctl IsNot Nothing AndAlso ctl IsNot Me
                If TypeOf ctl Is BaseEdit Then Return CType(ctl, BaseEdit)
                ctl = ctl.Parent
            Loop
            Return Nothing
        End Function

        ''' <summary>The NTS text box with the focus, which a zoom works on; Nothing when none.</summary>
        Public Function NTSFindControlForZoom() As Control
            Return TryCast(EditorDi(NTSFindControlFocused(Me)), NTSTextBox)
        End Function

        ''' <summary>Validates the editor that has the focus, so its Validated handler runs before the
        ''' form reads its value (as when the user leaves it).</summary>
        Public Sub ValidaLastControl()
            Dim ed As BaseEdit = EditorDi(If(NTSFindControlFocused(Me), ActiveControl))
            If ed IsNot Nothing Then ed.Valida(True)
        End Sub

        ''' <summary>Prepares a zoom with the text of the field: the pick lists here open on the code
        ''' already given to them (NTSZOOM.strIn), so nothing more is needed.</summary>
        Public Sub SetFastZoom(ByVal strValore As String, ByRef oPar As CLE__PATB)
        End Sub

        ''' <summary>The zoom of the focused NTS text box: its named zoom, else the pick list of its lookup
        ''' table; the chosen code goes into the box and is validated.</summary>
        Public Sub NTSCallStandardZoom()
            Dim ed As NTSTextBox = TryCast(NTSFindControlForZoom(), NTSTextBox)
            If ed Is Nothing OrElse Not ed.Enabled Then Return
            If ed.strZoom <> "" Then
                Dim oPar As New CLE__PATB
                If ed.CliePerDestdiv IsNot Nothing Then oPar.lContoCF = NTSCInt(ed.CliePerDestdiv.Text)
                NTSZOOM.strIn = ed.Text
                NTSZOOM.ZoomStrIn(ed.strZoom, DittaCorrente, oPar)
                ed.Text = NTSZOOM.strIn
            ElseIf ed.nTabella <> 0 Then
                ed.Text = NTSZOOM.ZoomTabella(ed.nTabella, DittaCorrente, ed.Text)
            Else
                Return
            End If
            ed.Valida(ed.ContainsFocus)
        End Sub

        ''' <summary>Raises the form's KeyDown for a key, as if pressed (the zoom button of a text box).</summary>
        Friend Sub PremiTasto(ByVal key As Keys)
            OnKeyDown(New KeyEventArgs(key))
        End Sub
#End Region

#Region "Form e messaggi"
        ''' <summary>Creates the form of this program (the assembly of the calling form) named
        ''' strNomeForm; Nothing when there is none.</summary>
        Public Function NTSNewFormModal(ByVal strNomeForm As String) As Object
            Dim asm As Assembly = Me.GetType.Assembly
            Dim tp As Type = asm.GetType("SytaVan." & strNomeForm, False, True)
            If tp Is Nothing OrElse Not GetType(Form).IsAssignableFrom(tp) Then Return Nothing
            Return Activator.CreateInstance(tp)
        End Function

        ''' <summary>Shows a message the entity sends: as an error when its type says so, else as information.</summary>
        Public Sub GestisciEventiEntity(ByVal sender As Object, ByRef e As NTSEventArgs)
            If e Is Nothing OrElse e.Message = "" OrElse oApp Is Nothing Then Return
            If NTSCStr(e.TipoEvento).ToUpperInvariant.StartsWith("ERR") Then
                oApp.MsgBoxErr(e.Message)
            Else
                oApp.MsgBoxInfo(e.Message)
            End If
        End Sub
#End Region

    End Class

End Namespace
