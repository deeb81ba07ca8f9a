' Stand-in for DevExpress.XtraEditors.Controls and DevExpress.XtraEditors.Repository (not its code): the
' editor settings objects ("Properties") the designers fill in – appearance, maximum length, read-only,
' editor buttons, check caption and style, combo settings. Written from the callers in src/ only. The
' editor that owns a settings object applies it whenever a value changes (event Cambiato).
Imports System.ComponentModel
Imports DevExpress.Utils

Namespace DevExpress.XtraEditors.Controls

    ''' <summary>Border of a panel; 0 stands for the default border.</summary>
    Public Enum BorderStyles
        NoBorder = 1
    End Enum

    ''' <summary>Kind of an editor button; 0 stands for the default "…" button.</summary>
    Public Enum ButtonPredefines
        Combo = 1
    End Enum

    ''' <summary>Look of a check editor; 0 stands for a check box.</summary>
    Public Enum CheckStyles
        Radio = 1
    End Enum

    ''' <summary>Whether the text of a button editor can be typed; 0 stands for a normal text box.</summary>
    Public Enum TextEditStyles
        DisableTextEditor = 1
    End Enum

    ''' <summary>A button shown at the right of a button editor.</summary>
    Public Class EditorButton
        Friend ReadOnly nKind As ButtonPredefines

        Public Sub New()
        End Sub

        Public Sub New(ByVal kind As ButtonPredefines)
            nKind = kind
        End Sub
    End Class

    ''' <summary>The buttons of a button editor.</summary>
    Public Class EditorButtonCollection
        Friend ReadOnly lstButtons As New List(Of EditorButton)
        Friend Event Cambiato As EventHandler

        Public Sub AddRange(ByVal buttons As EditorButton())
            lstButtons.AddRange(buttons)
            RaiseEvent Cambiato(Me, EventArgs.Empty)
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraEditors.Repository

    ''' <summary>Settings of an editor. BeginInit/EndInit hold back the owner's updates.</summary>
    Public Class RepositoryItem
        Inherits Component
        Implements ISupportInitialize

        Private ReadOnly oAppearance As New AppearanceObject
        Private ReadOnly oAppearanceDisabled As New AppearanceObject
        Private bReadOnly As Boolean
        Private nInit As Integer

        Friend Event Cambiato As EventHandler

        Public Sub New()
            AddHandler oAppearance.Cambiato, AddressOf SottoCambiato
            AddHandler oAppearanceDisabled.Cambiato, AddressOf SottoCambiato
        End Sub

        Private Sub SottoCambiato(ByVal sender As Object, ByVal e As EventArgs)
            Notifica()
        End Sub

        Friend Sub Notifica()
            If nInit = 0 Then RaiseEvent Cambiato(Me, EventArgs.Empty)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            nInit += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If nInit > 0 Then nInit -= 1
            Notifica()
        End Sub

        Public ReadOnly Property Appearance As AppearanceObject
            Get
                Return oAppearance
            End Get
        End Property

        Public ReadOnly Property AppearanceDisabled As AppearanceObject
            Get
                Return oAppearanceDisabled
            End Get
        End Property

        Public Property AutoHeight As Boolean = True

        Public Property [ReadOnly] As Boolean
            Get
                Return bReadOnly
            End Get
            Set(ByVal value As Boolean)
                bReadOnly = value
                Notifica()
            End Set
        End Property
    End Class

    ''' <summary>Settings of a text editor: the longest text it takes (0 = no limit).</summary>
    Public Class RepositoryItemTextEdit
        Inherits RepositoryItem

        Private nMaxLength As Integer

        Public Property MaxLength As Integer
            Get
                Return nMaxLength
            End Get
            Set(ByVal value As Integer)
                nMaxLength = value
                Notifica()
            End Set
        End Property
    End Class

    ''' <summary>Settings of a button editor: its buttons and whether its text can be typed.</summary>
    Public Class RepositoryItemButtonEdit
        Inherits RepositoryItemTextEdit

        Private ReadOnly oButtons As New Controls.EditorButtonCollection
        Private nTextEditStyle As Controls.TextEditStyles

        Public Sub New()
            AddHandler oButtons.Cambiato, Sub(s, e) Notifica()
        End Sub

        Public ReadOnly Property Buttons As Controls.EditorButtonCollection
            Get
                Return oButtons
            End Get
        End Property

        Public Property TextEditStyle As Controls.TextEditStyles
            Get
                Return nTextEditStyle
            End Get
            Set(ByVal value As Controls.TextEditStyles)
                nTextEditStyle = value
                Notifica()
            End Set
        End Property
    End Class

    ''' <summary>Settings of a combo editor.</summary>
    Public Class RepositoryItemComboBox
        Inherits RepositoryItemButtonEdit

        Private nDropDownRows As Integer = 7

        Public Property DropDownRows As Integer
            Get
                Return nDropDownRows
            End Get
            Set(ByVal value As Integer)
                nDropDownRows = value
                Notifica()
            End Set
        End Property
    End Class

    ''' <summary>Settings of a memo editor.</summary>
    Public Class RepositoryItemMemoEdit
        Inherits RepositoryItemTextEdit
    End Class

    ''' <summary>Settings of a check editor: the caption shown beside the box and its style.</summary>
    Public Class RepositoryItemCheckEdit
        Inherits RepositoryItem

        Private strCaption As String = ""
        Private nCheckStyle As Controls.CheckStyles

        Public Property Caption As String
            Get
                Return strCaption
            End Get
            Set(ByVal value As String)
                strCaption = If(value, "")
                Notifica()
            End Set
        End Property

        Public Property CheckStyle As Controls.CheckStyles
            Get
                Return nCheckStyle
            End Get
            Set(ByVal value As Controls.CheckStyles)
                nCheckStyle = value
                Notifica()
            End Set
        End Property
    End Class

End Namespace
