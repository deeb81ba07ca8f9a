' Stand-in for DevExpress.XtraEditors (not its code): text, button, memo, check/radio and combo editors,
' buttons, panels, group boxes and list boxes, built on WinForms. Written from the callers in src/ only.
' Each editor is a WinForms control that hosts a native one (TextBox, ComboBox, CheckBox/RadioButton,
' Button, ListBox) and hands its keys and clicks on. An editor raises Validated once each time the user
' leaves it after entering it (or when the form asks it to, see BaseEdit.Valida); OldEditValue is the
' value it had when it was entered, so a Validated handler can put it back.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors

    ''' <summary>Base of the editors: a control hosting a native one that takes the focus for it.</summary>
    Public Class BaseControl
        Inherits Control

        ' The native control that takes the keyboard for this one.
        Protected Friend ctlInterno As Control

        Public Sub New()
            ' The hosted control is the tab stop; this one only passes the focus on.
            SetStyle(ControlStyles.Selectable, False)
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        End Sub

        ''' <summary>Hands the keys and clicks of a hosted control on as this control's own events.</summary>
        Protected Sub InoltraEventi(ByVal ctl As Control)
            AddHandler ctl.KeyDown, Sub(s, e) OnKeyDown(e)
            AddHandler ctl.KeyUp, Sub(s, e) OnKeyUp(e)
            AddHandler ctl.KeyPress, Sub(s, e) OnKeyPress(e)
            AddHandler ctl.Click, Sub(s, e) OnClick(e)
            AddHandler ctl.DoubleClick, Sub(s, e) OnDoubleClick(e)
            AddHandler ctl.MouseDoubleClick, Sub(s, e) OnMouseDoubleClick(e)
        End Sub

        Protected Overrides Sub OnGotFocus(ByVal e As EventArgs)
            MyBase.OnGotFocus(e)
            If ctlInterno IsNot Nothing AndAlso ctlInterno.CanFocus Then ctlInterno.Focus()
        End Sub

        Protected Overrides Sub OnTabStopChanged(ByVal e As EventArgs)
            MyBase.OnTabStopChanged(e)
            If ctlInterno IsNot Nothing Then ctlInterno.TabStop = TabStop
        End Sub

        Public Overrides ReadOnly Property Focused As Boolean
            Get
                Return MyBase.Focused OrElse (ctlInterno IsNot Nothing AndAlso ctlInterno.ContainsFocus)
            End Get
        End Property
    End Class

    ''' <summary>Base of the editors that hold a value.</summary>
    Public Class BaseEdit
        Inherits BaseControl

        Friend ReadOnly oRepository As RepositoryItem
        Private oOldEditValue As Object = ""
        Private bInModifica As Boolean
        Private strTestoIngresso As String = ""
        Private bSollevaValidazione As Boolean

        Public Sub New()
            oRepository = CreaRepository()
            AddHandler oRepository.Cambiato, Sub(s, e) ApplicaProprieta()
        End Sub

        Friend Overridable Function CreaRepository() As RepositoryItem
            Return New RepositoryItem
        End Function

        ''' <summary>Puts the native editor in place (replacing the previous one).</summary>
        Protected Sub ImpostaEditor(ByVal ctl As Control)
            If ctlInterno IsNot Nothing Then
                Controls.Remove(ctlInterno)
                ctlInterno.Dispose()
            End If
            ctlInterno = ctl
            ctl.Dock = DockStyle.Fill
            ctl.TabStop = TabStop
            Controls.Add(ctl)
            ctl.BringToFront()
            AddHandler ctl.Enter, AddressOf EditorEnter
            AddHandler ctl.Validated, AddressOf EditorValidated
            AddHandler ctl.TextChanged, Sub(s, e) OnTextChanged(e)
            InoltraEventi(ctl)
        End Sub

        ''' <summary>Applies the settings object to the native editor.</summary>
        Protected Overridable Sub ApplicaProprieta()
            If ctlInterno Is Nothing Then Return
            Dim clBack As Color = oRepository.Appearance.BackColorUsato
            If Not clBack.IsEmpty Then ctlInterno.BackColor = clBack
            Dim clFore As Color = oRepository.Appearance.ForeColorUsato
            If Not clFore.IsEmpty Then ctlInterno.ForeColor = clFore
            Dim fn As Font = oRepository.Appearance.FontUsato
            If fn IsNot Nothing Then ctlInterno.Font = fn
        End Sub

        Public Overrides Property Text As String
            Get
                If ctlInterno Is Nothing Then Return MyBase.Text
                Return ctlInterno.Text
            End Get
            Set(ByVal value As String)
                If ctlInterno Is Nothing Then
                    MyBase.Text = value
                Else
                    ctlInterno.Text = value
                End If
            End Set
        End Property

        ''' <summary>
        ''' In this stub EditValue is only the text. Reading it gives a String, and setting Nothing
        ''' or DBNull gives "" back. A DevExpress editor keeps the object assigned to EditValue, for
        ''' example an Integer stays an Integer, and derives Text from it.
        ''' </summary>
        Public Overridable Property EditValue As Object
            Get
                Return Text
            End Get
            Set(ByVal value As Object)
                Text = If(value Is Nothing OrElse value Is DBNull.Value, "", value.ToString)
            End Set
        End Property

        ''' <summary>The value the editor had when the user entered it (or when it was last validated).</summary>
        Public ReadOnly Property OldEditValue As Object
            Get
                Return oOldEditValue
            End Get
        End Property

        Public ReadOnly Property EditorContainsFocus As Boolean
            Get
                Return ContainsFocus
            End Get
        End Property

        Private Sub EditorEnter(ByVal sender As Object, ByVal e As EventArgs)
            If bInModifica Then Return
            bInModifica = True
            oOldEditValue = EditValue
            strTestoIngresso = Text
        End Sub

        ' The hosted control is validated when the focus leaves it (nothing else inside the editor
        ' takes the focus: its button doesn't). Focus() on the editor itself while its hosted control
        ' has the focus is not leaving it: Mono validates the hosted control then too, with the editor
        ' already set as the active control.
        Private Sub EditorValidated(ByVal sender As Object, ByVal e As EventArgs)
            If Not bInModifica Then Return
            Dim cc As ContainerControl = TryCast(GetContainerControl(), ContainerControl)
            If cc IsNot Nothing AndAlso cc.ActiveControl Is Me Then Return
            Valida(False)
        End Sub

        ''' <summary>Checks the value (ControllaValore), then raises Validated and, when the text differs
        ''' from the one the editor was entered with, ValidatoCambiato. Runs when the user leaves an
        ''' editor he entered (bResta False), and when the form validates the editor that keeps the
        ''' focus (bResta True: a later leave validates it again).</summary>
        Friend Sub Valida(ByVal bResta As Boolean)
            ControllaValore()
            bSollevaValidazione = True
            Try
                MyBase.OnValidating(New CancelEventArgs)
                MyBase.OnValidated(EventArgs.Empty)
            Finally
                bSollevaValidazione = False
            End Try
            Dim bCambiato As Boolean = (Text <> strTestoIngresso)
            bInModifica = bResta
            oOldEditValue = EditValue
            strTestoIngresso = Text
            If bCambiato Then OnValidatoCambiato(EventArgs.Empty)
        End Sub

        ''' <summary>Checks the value the user left in the editor; may put OldEditValue back.</summary>
        Protected Overridable Sub ControllaValore()
        End Sub

        ''' <summary>Runs after Validated when the value changed since the editor was entered.</summary>
        Protected Overridable Sub OnValidatoCambiato(ByVal e As EventArgs)
        End Sub

        ' The runtime validates containers on its own, also of editors never entered (Mono does so on
        ' closing a form): only the validation raised by Valida reaches the handlers.
        Protected Overrides Sub OnValidating(ByVal e As CancelEventArgs)
            If bSollevaValidazione Then MyBase.OnValidating(e)
        End Sub

        Protected Overrides Sub OnValidated(ByVal e As EventArgs)
            If bSollevaValidazione Then MyBase.OnValidated(e)
        End Sub
    End Class

    ''' <summary>A one-line text editor.</summary>
    Public Class TextEdit
        Inherits BaseEdit

        Public Sub New()
            ImpostaEditor(CreaEditor())
            ApplicaProprieta()
        End Sub

        Friend Overridable Function CreaEditor() As Control
            Return New TextBox
        End Function

        Friend Overrides Function CreaRepository() As RepositoryItem
            Return New RepositoryItemTextEdit
        End Function

        ''' <summary>True when the text can't be typed (read-only editors, combo lists).</summary>
        Protected Overridable Function TestoBloccato() As Boolean
            Return oRepository.ReadOnly
        End Function

        Protected Overrides Sub ApplicaProprieta()
            MyBase.ApplicaProprieta()
            Dim tb As TextBox = TryCast(ctlInterno, TextBox)
            If tb Is Nothing Then Return
            tb.MaxLength = Math.Max(0, CType(oRepository, RepositoryItemTextEdit).MaxLength)
            tb.ReadOnly = TestoBloccato()
            With oRepository.Appearance
                If .Options.UseTextOptions AndAlso .TextOptions.HAlignment = HorzAlignment.Far Then
                    tb.TextAlign = HorizontalAlignment.Right
                End If
            End With
        End Sub
    End Class

    ''' <summary>A text editor with buttons at its right (shown when MostraPulsanti says so).</summary>
    Public Class ButtonEdit
        Inherits TextEdit

        Private ReadOnly btnEditor As SimpleButton

        Public Sub New()
            btnEditor = New SimpleButton With {.Text = "...", .Dock = DockStyle.Right, .Width = 20, .TabStop = False, .Visible = False}
            ' Pressing the button leaves the focus in the text.
            btnEditor.NonSelezionabile()
            ' A press only calls OnPulsanteClick, which is empty here, so no event reaches
            ' callers. The DevExpress ButtonEdit raises its ButtonClick event for the button
            ' pressed.
            AddHandler btnEditor.Click, Sub(s, e) OnPulsanteClick()
            Controls.Add(btnEditor)
            ctlInterno.BringToFront()
            ApplicaProprieta()
        End Sub

        Friend Overrides Function CreaRepository() As RepositoryItem
            Return New RepositoryItemButtonEdit
        End Function

        Public ReadOnly Property Properties As RepositoryItemButtonEdit
            Get
                Return CType(oRepository, RepositoryItemButtonEdit)
            End Get
        End Property

        Protected Overridable Function MostraPulsanti() As Boolean
            Return Properties.Buttons.lstButtons.Count > 0
        End Function

        ''' <summary>Runs when the editor's button is pressed.</summary>
        Protected Overridable Sub OnPulsanteClick()
        End Sub

        Protected Overrides Function TestoBloccato() As Boolean
            Return MyBase.TestoBloccato() OrElse Properties.TextEditStyle = TextEditStyles.DisableTextEditor
        End Function

        ''' <summary>Shows or hides the button as MostraPulsanti says.</summary>
        Protected Sub AggiornaPulsanti()
            If btnEditor IsNot Nothing Then btnEditor.Visible = MostraPulsanti()
        End Sub

        Protected Overrides Sub ApplicaProprieta()
            MyBase.ApplicaProprieta()
            AggiornaPulsanti()
        End Sub
    End Class

    ''' <summary>A combo editor: a drop-down list, or a text with a list when the text can be typed.</summary>
    Public Class ComboBoxEdit
        Inherits ButtonEdit

        Friend Overrides Function CreaEditor() As Control
            Return New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
        End Function

        Friend Overrides Function CreaRepository() As RepositoryItem
            Return New RepositoryItemComboBox
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemComboBox
            Get
                Return CType(oRepository, RepositoryItemComboBox)
            End Get
        End Property

        ' The list has its own drop-down button.
        Protected Overrides Function MostraPulsanti() As Boolean
            Return False
        End Function

        Protected Overrides Sub ApplicaProprieta()
            MyBase.ApplicaProprieta()
            Dim cb As ComboBox = TryCast(ctlInterno, ComboBox)
            If cb Is Nothing Then Return
            cb.DropDownStyle = If(TestoBloccato(), ComboBoxStyle.DropDownList, ComboBoxStyle.DropDown)
            cb.MaxDropDownItems = Math.Max(1, Math.Min(100, Properties.DropDownRows))
        End Sub
    End Class

    ''' <summary>A text editor of several lines.</summary>
    Public Class MemoEdit
        Inherits TextEdit

        Friend Overrides Function CreaEditor() As Control
            Return New TextBox With {.Multiline = True, .AcceptsReturn = True, .ScrollBars = ScrollBars.Vertical, .AutoSize = False}
        End Function

        Friend Overrides Function CreaRepository() As RepositoryItem
            Return New RepositoryItemMemoEdit
        End Function

        Public ReadOnly Property Properties As RepositoryItemMemoEdit
            Get
                Return CType(oRepository, RepositoryItemMemoEdit)
            End Get
        End Property

        ' The multi-line box is sized by hand: docked, it keeps the height of one line on Mono.
        Protected Overrides Sub OnLayout(ByVal levent As LayoutEventArgs)
            MyBase.OnLayout(levent)
            If ctlInterno Is Nothing Then Return
            ctlInterno.Dock = DockStyle.None
            ctlInterno.Bounds = ClientRectangle
        End Sub
    End Class

    ''' <summary>A check box, or a radio button when Properties.CheckStyle is Radio: a radio button
    ''' checked unchecks the radio editors beside it (same parent).</summary>
    Public Class CheckEdit
        Inherits BaseEdit

        Private bChecked As Boolean
        Private bEditorRadio As Boolean

        Public Event CheckedChanged As EventHandler

        Public Sub New()
            ImpostaEditor(CreaCasella())
            ApplicaProprieta()
        End Sub

        Friend Overrides Function CreaRepository() As RepositoryItem
            Return New RepositoryItemCheckEdit
        End Function

        Public ReadOnly Property Properties As RepositoryItemCheckEdit
            Get
                Return CType(oRepository, RepositoryItemCheckEdit)
            End Get
        End Property

        Friend Overridable Function IsRadio() As Boolean
            Return Properties.CheckStyle = CheckStyles.Radio
        End Function

        Private Function CreaCasella() As Control
            bEditorRadio = IsRadio()
            Dim btn As ButtonBase
            If bEditorRadio Then
                btn = New RadioButton With {.AutoCheck = False}
            Else
                btn = New CheckBox With {.AutoCheck = False}
            End If
            btn.BackColor = Color.Transparent
            btn.AutoEllipsis = True
            AddHandler btn.Click, AddressOf CasellaClick
            Return btn
        End Function

        Private Sub CasellaClick(ByVal sender As Object, ByVal e As EventArgs)
            If Properties.ReadOnly Then Return
            If IsRadio() Then
                Checked = True
            Else
                Checked = Not Checked
            End If
        End Sub

        Private Sub AggiornaCasella()
            Dim rb As RadioButton = TryCast(ctlInterno, RadioButton)
            If rb IsNot Nothing Then rb.Checked = bChecked
            Dim ck As CheckBox = TryCast(ctlInterno, CheckBox)
            If ck IsNot Nothing Then ck.Checked = bChecked
        End Sub

        Protected Overrides Sub ApplicaProprieta()
            If ctlInterno IsNot Nothing AndAlso IsRadio() <> bEditorRadio Then ImpostaEditor(CreaCasella())
            MyBase.ApplicaProprieta()
            If ctlInterno Is Nothing Then Return
            ctlInterno.Text = Properties.Caption
            AggiornaCasella()
        End Sub

        Public Property Checked As Boolean
            Get
                Return bChecked
            End Get
            Set(ByVal value As Boolean)
                If value = bChecked Then Return
                bChecked = value
                AggiornaCasella()
                ' This stub groups radio editors by parent: checking one unchecks every other
                ' radio CheckEdit in the same parent. DevExpress groups radio check editors by
                ' Properties.RadioGroupIndex instead.
                If value AndAlso IsRadio() AndAlso Parent IsNot Nothing Then
                    For Each ctl As Control In Parent.Controls
                        Dim ce As CheckEdit = TryCast(ctl, CheckEdit)
                        If ce IsNot Nothing AndAlso ce IsNot Me AndAlso ce.IsRadio() Then ce.Checked = False
                    Next
                End If
                OnCheckedChanged(EventArgs.Empty)
            End Set
        End Property

        Protected Overridable Sub OnCheckedChanged(ByVal e As EventArgs)
            RaiseEvent CheckedChanged(Me, e)
        End Sub

        ''' <summary>The caption shown beside the box.</summary>
        Public Overrides Property Text As String
            Get
                Return Properties.Caption
            End Get
            Set(ByVal value As String)
                Properties.Caption = value
            End Set
        End Property

        ''' <summary>Checked as a value: True/False; a text "True"/"S"/"1" counts as checked.</summary>
        Public Overrides Property EditValue As Object
            Get
                Return Checked
            End Get
            Set(ByVal value As Object)
                Checked = ValoreSpuntato(value)
            End Set
        End Property

        ''' <summary>
        ''' In this stub any value maps to checked or unchecked by fixed text rules, and EditValue
        ''' reads back as a Boolean. The DevExpress CheckEdit compares EditValue with
        ''' Properties.ValueChecked and ValueUnchecked, and it also has a grayed state.
        ''' </summary>
        Friend Shared Function ValoreSpuntato(ByVal value As Object) As Boolean
            If value Is Nothing OrElse value Is DBNull.Value Then Return False
            If TypeOf value Is Boolean Then Return CBool(value)
            Dim str As String = value.ToString.Trim.ToUpperInvariant
            Return str = "TRUE" OrElse str = "S" OrElse str = "1" OrElse str = "-1"
        End Function
    End Class

    ''' <summary>Base of the buttons and lists.</summary>
    Public Class BaseStyleControl
        Inherits BaseControl
    End Class

    ''' <summary>A push button drawn by itself (its text shows even on a low button); it can be a
    ''' form's AcceptButton. Space or Enter on the focused button clicks it.</summary>
    Public Class SimpleButton
        Inherits BaseStyleControl
        Implements IButtonControl

        Private ReadOnly oAppearance As New AppearanceObject
        Private nDialogResult As DialogResult = DialogResult.None
        Private bPremuto As Boolean
        Private bDefault As Boolean
        Friend imgImmagine As Image

        Public Sub New()
            SetStyle(ControlStyles.Selectable Or ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
            AddHandler oAppearance.Cambiato, AddressOf ApplicaAppearance
        End Sub

        Friend Sub NonSelezionabile()
            SetStyle(ControlStyles.Selectable, False)
        End Sub

        Private Sub ApplicaAppearance(ByVal sender As Object, ByVal e As EventArgs)
            Dim fn As Font = oAppearance.FontUsato
            If fn IsNot Nothing Then Font = fn
            Dim clFore As Color = oAppearance.ForeColorUsato
            If Not clFore.IsEmpty Then ForeColor = clFore
            Dim clBack As Color = oAppearance.BackColorUsato
            If Not clBack.IsEmpty AndAlso clBack <> Color.Transparent Then BackColor = clBack
        End Sub

        Public ReadOnly Property Appearance As AppearanceObject
            Get
                Return oAppearance
            End Get
        End Property

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Dim rc As Rectangle = ClientRectangle
            If rc.Width <= 0 OrElse rc.Height <= 0 Then Return
            Dim st As ButtonState = If(Not Enabled, ButtonState.Inactive, If(bPremuto, ButtonState.Pushed, ButtonState.Normal))
            ControlPaint.DrawButton(e.Graphics, rc, st)
            If bDefault AndAlso Enabled Then e.Graphics.DrawRectangle(SystemPens.WindowFrame, 0, 0, rc.Width - 1, rc.Height - 1)
            Dim rcTesto As Rectangle = Rectangle.Inflate(rc, -2, -1)
            If bPremuto Then rcTesto.Offset(1, 1)
            If imgImmagine IsNot Nothing Then
                Dim nLato As Integer = Math.Min(imgImmagine.Height, rcTesto.Height)
                e.Graphics.DrawImage(imgImmagine, rcTesto.X + 2, rcTesto.Y + (rcTesto.Height - nLato) \ 2, nLato, nLato)
                rcTesto = New Rectangle(rcTesto.X + nLato + 4, rcTesto.Y, Math.Max(0, rcTesto.Width - nLato - 4), rcTesto.Height)
            End If
            Dim clTesto As Color = If(Enabled, ForeColor, SystemColors.GrayText)
            TextRenderer.DrawText(e.Graphics, Text, Font, rcTesto, clTesto, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.SingleLine Or TextFormatFlags.EndEllipsis Or TextFormatFlags.NoPadding)
            If Focused AndAlso ShowFocusCues Then ControlPaint.DrawFocusRectangle(e.Graphics, Rectangle.Inflate(rc, -3, -3))
        End Sub

        Private Sub Premi(ByVal value As Boolean)
            If bPremuto = value Then Return
            bPremuto = value
            Invalidate()
        End Sub

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            If e.Button = MouseButtons.Left Then
                If CanSelect Then Focus()
                Premi(True)
            End If
            MyBase.OnMouseDown(e)
        End Sub

        Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
            Premi(False)
            MyBase.OnMouseUp(e)
        End Sub

        Protected Overrides Sub OnMouseLeave(ByVal e As EventArgs)
            Premi(False)
            MyBase.OnMouseLeave(e)
        End Sub

        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If e.KeyCode = Keys.Space AndAlso Not e.Handled Then Premi(True)
        End Sub

        Protected Overrides Sub OnKeyUp(ByVal e As KeyEventArgs)
            MyBase.OnKeyUp(e)
            If e.KeyCode = Keys.Space AndAlso bPremuto Then
                Premi(False)
                PerformClick()
            End If
        End Sub

        Protected Overrides Function ProcessDialogKey(ByVal keyData As Keys) As Boolean
            If keyData = Keys.Enter AndAlso Focused Then
                PerformClick()
                Return True
            End If
            Return MyBase.ProcessDialogKey(keyData)
        End Function

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            MyBase.OnTextChanged(e)
            Invalidate()
        End Sub

        Protected Overrides Sub OnEnabledChanged(ByVal e As EventArgs)
            MyBase.OnEnabledChanged(e)
            Invalidate()
        End Sub

        Protected Overrides Sub OnGotFocus(ByVal e As EventArgs)
            MyBase.OnGotFocus(e)
            Invalidate()
        End Sub

        Protected Overrides Sub OnLostFocus(ByVal e As EventArgs)
            MyBase.OnLostFocus(e)
            Invalidate()
        End Sub

        Protected Overrides Sub OnClick(ByVal e As EventArgs)
            MyBase.OnClick(e)
            Dim frm As Form = FindForm()
            If frm IsNot Nothing AndAlso nDialogResult <> DialogResult.None Then frm.DialogResult = nDialogResult
        End Sub

        Public Property DialogResult As DialogResult Implements IButtonControl.DialogResult
            Get
                Return nDialogResult
            End Get
            Set(ByVal value As DialogResult)
                nDialogResult = value
            End Set
        End Property

        Public Sub NotifyDefault(ByVal value As Boolean) Implements IButtonControl.NotifyDefault
            bDefault = value
            Invalidate()
        End Sub

        Public Sub PerformClick() Implements IButtonControl.PerformClick
            If Enabled AndAlso Visible Then OnClick(EventArgs.Empty)
        End Sub
    End Class

    ''' <summary>A panel; a line border unless BorderStyle is NoBorder.</summary>
    Public Class PanelControl
        Inherits BaseControl
        Implements ISupportInitialize

        Private ReadOnly oAppearance As New AppearanceObject
        Private ReadOnly oLookAndFeel As New Global.DevExpress.LookAndFeel.UserLookAndFeel
        Private nBorderStyle As BorderStyles

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint, True)
            AddHandler oAppearance.Cambiato, AddressOf ApplicaAppearance
        End Sub

        Private Sub ApplicaAppearance(ByVal sender As Object, ByVal e As EventArgs)
            Dim clBack As Color = oAppearance.BackColorUsato
            If Not clBack.IsEmpty Then BackColor = clBack
            Dim clFore As Color = oAppearance.ForeColorUsato
            If Not clFore.IsEmpty Then ForeColor = clFore
            Dim fn As Font = oAppearance.FontUsato
            If fn IsNot Nothing Then Font = fn
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ' A layout held back by the designer (ResumeLayout(False)) is done when the panel is shown.
        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            PerformLayout()
        End Sub

        Public ReadOnly Property Appearance As AppearanceObject
            Get
                Return oAppearance
            End Get
        End Property

        Public ReadOnly Property LookAndFeel As Global.DevExpress.LookAndFeel.UserLookAndFeel
            Get
                Return oLookAndFeel
            End Get
        End Property

        Public Property BorderStyle As BorderStyles
            Get
                Return nBorderStyle
            End Get
            Set(ByVal value As BorderStyles)
                nBorderStyle = value
                PerformLayout()
                Invalidate()
            End Set
        End Property

        Protected Function Bordo() As Integer
            Return If(nBorderStyle = BorderStyles.NoBorder, 0, 1)
        End Function

        Public Overrides ReadOnly Property DisplayRectangle As Rectangle
            Get
                Dim rc As Rectangle = ClientRectangle
                rc.Inflate(-Bordo(), -Bordo())
                Return rc
            End Get
        End Property

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            If Bordo() > 0 Then ControlPaint.DrawBorder(e.Graphics, ClientRectangle, SystemColors.ControlDark, ButtonBorderStyle.Solid)
        End Sub
    End Class

    ''' <summary>A panel with its Text as a caption bar at the top (unless ShowCaption is False).</summary>
    Public Class GroupControl
        Inherits PanelControl

        Private bShowCaption As Boolean = True

        Public Property ShowCaption As Boolean
            Get
                Return bShowCaption
            End Get
            Set(ByVal value As Boolean)
                bShowCaption = value
                PerformLayout()
                Invalidate()
            End Set
        End Property

        Private Function AltezzaTitolo() As Integer
            Return If(bShowCaption, Font.Height + 4, 0)
        End Function

        Public Overrides ReadOnly Property DisplayRectangle As Rectangle
            Get
                Dim rc As Rectangle = MyBase.DisplayRectangle
                Return New Rectangle(rc.X, rc.Y + AltezzaTitolo(), rc.Width, Math.Max(0, rc.Height - AltezzaTitolo()))
            End Get
        End Property

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            MyBase.OnTextChanged(e)
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            If bShowCaption Then
                Dim rcTitolo As New Rectangle(0, 0, Width, AltezzaTitolo())
                Using br As New SolidBrush(SystemColors.ControlLight)
                    e.Graphics.FillRectangle(br, rcTitolo)
                End Using
                TextRenderer.DrawText(e.Graphics, Text.Trim, Font, New Rectangle(4, 0, Width - 8, rcTitolo.Height), ForeColor, TextFormatFlags.VerticalCenter Or TextFormatFlags.Left Or TextFormatFlags.EndEllipsis Or TextFormatFlags.NoPrefix)
            End If
            If Bordo() = 0 Then ControlPaint.DrawBorder(e.Graphics, ClientRectangle, SystemColors.ControlDark, ButtonBorderStyle.Solid)
        End Sub
    End Class

    ''' <summary>The indices of the selected items of a list.</summary>
    Public Class ListBoxControlSelectedIndices
        Private ReadOnly lbLista As ListBox

        Friend Sub New(ByVal lb As ListBox)
            lbLista = lb
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return lbLista.SelectedIndices.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As Integer
            Get
                Return lbLista.SelectedIndices(index)
            End Get
        End Property
    End Class

    ''' <summary>A list of the rows of its DataSource (DataTable, DataView or list): it shows the
    ''' DisplayMember column and hands back the ValueMember column as SelectedValue. Texts of several
    ''' lines are drawn wrapped in items of ItemHeight.</summary>
    Public Class ListBoxControl
        Inherits BaseStyleControl
        Implements ISupportInitialize

        Private ReadOnly lbLista As New ListBox
        Private ReadOnly oSelectedIndices As ListBoxControlSelectedIndices
        Private oDataSource As Object
        Private blDati As IBindingList
        Private strDisplayMember As String = ""
        Private strValueMember As String = ""
        Private ReadOnly lstValori As New List(Of Object)
        Private bRicostruzione As Boolean

        Public Event SelectedValueChanged As EventHandler

        Public Sub New()
            lbLista.Dock = DockStyle.Fill
            lbLista.IntegralHeight = False
            lbLista.DrawMode = DrawMode.OwnerDrawFixed
            AddHandler lbLista.DrawItem, AddressOf DisegnaVoce
            AddHandler lbLista.SelectedIndexChanged, AddressOf ListaSelectedIndexChanged
            ctlInterno = lbLista
            Controls.Add(lbLista)
            InoltraEventi(lbLista)
            oSelectedIndices = New ListBoxControlSelectedIndices(lbLista)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Private Sub DisegnaVoce(ByVal sender As Object, ByVal e As DrawItemEventArgs)
            e.DrawBackground()
            If e.Index >= 0 AndAlso e.Index < lbLista.Items.Count Then
                Dim clTesto As Color = If((e.State And DrawItemState.Selected) <> 0, SystemColors.HighlightText, lbLista.ForeColor)
                TextRenderer.DrawText(e.Graphics, lbLista.Items(e.Index).ToString, e.Font, e.Bounds, clTesto, TextFormatFlags.Left Or TextFormatFlags.WordBreak Or TextFormatFlags.NoPrefix)
            End If
            e.DrawFocusRectangle()
        End Sub

        Private Sub ListaSelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
            If Not bRicostruzione Then OnSelectedValueChanged(EventArgs.Empty)
        End Sub

        Protected Overridable Sub OnSelectedValueChanged(ByVal e As EventArgs)
            RaiseEvent SelectedValueChanged(Me, e)
        End Sub

        Private Shared Function Campo(ByVal oVoce As Object, ByVal strNome As String) As Object
            Dim drv As DataRowView = TryCast(oVoce, DataRowView)
            If drv IsNot Nothing Then oVoce = drv.Row
            Dim dr As DataRow = TryCast(oVoce, DataRow)
            If dr IsNot Nothing Then
                If strNome <> "" AndAlso dr.Table.Columns.Contains(strNome) Then Return dr(strNome)
                Return dr(0)
            End If
            If strNome <> "" AndAlso oVoce IsNot Nothing Then
                Dim pd As PropertyDescriptor = TypeDescriptor.GetProperties(oVoce).Find(strNome, True)
                If pd IsNot Nothing Then Return pd.GetValue(oVoce)
            End If
            Return oVoce
        End Function

        ''' <summary>Fills the list again from the data source, keeping the selected values that are still there.</summary>
        Private Sub Ricostruisci()
            Dim lstSelezionati As List(Of Object) = lbLista.SelectedIndices.Cast(Of Integer).Where(Function(i) i < lstValori.Count).Select(Function(i) lstValori(i)).ToList
            bRicostruzione = True
            Try
                lbLista.BeginUpdate()
                lbLista.Items.Clear()
                lstValori.Clear()
                Dim oVoci As IEnumerable = Nothing
                If TypeOf oDataSource Is DataTable Then
                    oVoci = CType(oDataSource, DataTable).Rows
                ElseIf TypeOf oDataSource Is IEnumerable AndAlso Not TypeOf oDataSource Is String Then
                    oVoci = CType(oDataSource, IEnumerable)
                End If
                If oVoci IsNot Nothing Then
                    For Each oVoce As Object In oVoci
                        Dim dr As DataRow = TryCast(oVoce, DataRow)
                        If dr IsNot Nothing AndAlso dr.RowState = DataRowState.Deleted Then Continue For
                        Dim oTesto As Object = Campo(oVoce, strDisplayMember)
                        lbLista.Items.Add(If(oTesto Is Nothing OrElse oTesto Is DBNull.Value, "", oTesto.ToString))
                        lstValori.Add(Campo(oVoce, strValueMember))
                    Next
                End If
                lbLista.EndUpdate()
                For i As Integer = 0 To lstValori.Count - 1
                    If lstSelezionati.Exists(Function(o) Valori.StessoValore(o, lstValori(i))) Then lbLista.SetSelected(i, True)
                Next
            Finally
                bRicostruzione = False
            End Try
        End Sub

        Public Property DataSource As Object
            Get
                Return oDataSource
            End Get
            Set(ByVal value As Object)
                If blDati IsNot Nothing Then RemoveHandler blDati.ListChanged, AddressOf DatiCambiati
                oDataSource = value
                blDati = TryCast(If(TypeOf value Is IListSource, CType(value, IListSource).GetList, value), IBindingList)
                If blDati IsNot Nothing Then AddHandler blDati.ListChanged, AddressOf DatiCambiati
                Ricostruisci()
            End Set
        End Property

        ' Rows added, changed or taken away in the data source show at once.
        Private Sub DatiCambiati(ByVal sender As Object, ByVal e As ListChangedEventArgs)
            Ricostruisci()
        End Sub

        Public Property DisplayMember As String
            Get
                Return strDisplayMember
            End Get
            Set(ByVal value As String)
                strDisplayMember = If(value, "")
                Ricostruisci()
            End Set
        End Property

        Public Property ValueMember As String
            Get
                Return strValueMember
            End Get
            Set(ByVal value As String)
                strValueMember = If(value, "")
                Ricostruisci()
            End Set
        End Property

        Public Property ItemHeight As Integer
            Get
                Return lbLista.ItemHeight
            End Get
            Set(ByVal value As Integer)
                If value > 0 Then lbLista.ItemHeight = Math.Min(255, value)
            End Set
        End Property

        Public ReadOnly Property ItemCount As Integer
            Get
                Return lbLista.Items.Count
            End Get
        End Property

        Public Property SelectedIndex As Integer
            Get
                Return lbLista.SelectedIndex
            End Get
            Set(ByVal value As Integer)
                If value < lbLista.Items.Count Then lbLista.SelectedIndex = value
            End Set
        End Property

        ''' <summary>The ValueMember of the selected item (the focused one when several are selected).</summary>
        Public Property SelectedValue As Object
            Get
                Dim i As Integer = lbLista.SelectedIndex
                If i < 0 OrElse i >= lstValori.Count Then Return Nothing
                Return lstValori(i)
            End Get
            Set(ByVal value As Object)
                For i As Integer = 0 To lstValori.Count - 1
                    If Valori.StessoValore(lstValori(i), value) Then
                        lbLista.SelectedIndex = i
                        Return
                    End If
                Next
            End Set
        End Property

        Public ReadOnly Property SelectedIndices As ListBoxControlSelectedIndices
            Get
                Return oSelectedIndices
            End Get
        End Property

        Public Property SelectionMode As SelectionMode
            Get
                Return lbLista.SelectionMode
            End Get
            Set(ByVal value As SelectionMode)
                lbLista.SelectionMode = value
            End Set
        End Property

        Public Sub SetSelected(ByVal index As Integer, ByVal value As Boolean)
            lbLista.SetSelected(index, value)
        End Sub
    End Class

End Namespace
