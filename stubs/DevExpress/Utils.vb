' Stand-in for DevExpress.Utils and DevExpress.LookAndFeel (not its code): the appearance objects the
' designers fill in (colours, font, text options), the tooltip controller of the child forms and the
' look-and-feel settings of the panels. Written from the callers in src/ only; built on WinForms.
' Controls that own an AppearanceObject apply its colours, font and alignment when they change.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D

Namespace DevExpress

    ''' <summary>Comparison of codes for the lists and grids of the stand-in.</summary>
    Friend Module Valori
        ''' <summary>Two values are the same code: equal numbers (whatever their type), or equal texts.</summary>
        Friend Function StessoValore(ByVal oUno As Object, ByVal oAltro As Object) As Boolean
            If oUno Is Nothing OrElse oUno Is DBNull.Value Then Return oAltro Is Nothing OrElse oAltro Is DBNull.Value
            If oAltro Is Nothing OrElse oAltro Is DBNull.Value Then Return False
            Dim dUno, dAltro As Decimal
            If Decimal.TryParse(oUno.ToString, dUno) AndAlso Decimal.TryParse(oAltro.ToString, dAltro) Then Return dUno = dAltro
            Return oUno.ToString = oAltro.ToString
        End Function
    End Module

End Namespace

Namespace DevExpress.Utils

    ''' <summary>Three-state flag; 0 stands for "as the control decides".</summary>
    Public Enum DefaultBoolean
        [False] = 1
    End Enum

    ''' <summary>Horizontal alignment of a text; 0 stands for the control's own alignment.</summary>
    Public Enum HorzAlignment
        Far = 3
    End Enum

    ''' <summary>Wrapping of a cell text; 0 stands for the control's own wrapping.</summary>
    Public Enum WordWrap
        Wrap = 1
        NoWrap = 2
    End Enum

    ''' <summary>Which values of an appearance are used.</summary>
    Public Class AppearanceOptions
        Friend ReadOnly oOwner As AppearanceObject
        Private bUseBackColor As Boolean
        Private bUseForeColor As Boolean
        Private bUseFont As Boolean
        Private bUseImage As Boolean
        Private bUseTextOptions As Boolean

        Friend Sub New(ByVal owner As AppearanceObject)
            oOwner = owner
        End Sub

        Public Property UseBackColor As Boolean
            Get
                Return bUseBackColor
            End Get
            Set(ByVal value As Boolean)
                bUseBackColor = value
                oOwner.Notifica()
            End Set
        End Property

        Public Property UseForeColor As Boolean
            Get
                Return bUseForeColor
            End Get
            Set(ByVal value As Boolean)
                bUseForeColor = value
                oOwner.Notifica()
            End Set
        End Property

        Public Property UseFont As Boolean
            Get
                Return bUseFont
            End Get
            Set(ByVal value As Boolean)
                bUseFont = value
                oOwner.Notifica()
            End Set
        End Property

        Public Property UseImage As Boolean
            Get
                Return bUseImage
            End Get
            Set(ByVal value As Boolean)
                bUseImage = value
            End Set
        End Property

        Public Property UseTextOptions As Boolean
            Get
                Return bUseTextOptions
            End Get
            Set(ByVal value As Boolean)
                bUseTextOptions = value
                oOwner.Notifica()
            End Set
        End Property
    End Class

    ''' <summary>Alignment and wrapping of a text.</summary>
    Public Class TextOptions
        Friend ReadOnly oOwner As AppearanceObject
        Private nHAlignment As HorzAlignment
        Private nWordWrap As WordWrap

        Friend Sub New(ByVal owner As AppearanceObject)
            oOwner = owner
        End Sub

        Public Property HAlignment As HorzAlignment
            Get
                Return nHAlignment
            End Get
            Set(ByVal value As HorzAlignment)
                nHAlignment = value
                oOwner.Notifica()
            End Set
        End Property

        Public Property WordWrap As WordWrap
            Get
                Return nWordWrap
            End Get
            Set(ByVal value As WordWrap)
                nWordWrap = value
                oOwner.Notifica()
            End Set
        End Property
    End Class

    ''' <summary>Colours, font and text options of a control or of a part of it. Cambiato tells the
    ''' owner to apply them again.</summary>
    Public Class AppearanceObject
        Private clBackColor As Color = Color.Empty
        Private clForeColor As Color = Color.Empty
        Private fnFont As Font = Nothing
        Private nGradientMode As LinearGradientMode = LinearGradientMode.Horizontal
        Private ReadOnly oOptions As AppearanceOptions
        Private ReadOnly oTextOptions As TextOptions

        Friend Event Cambiato As EventHandler

        Public Sub New()
            oOptions = New AppearanceOptions(Me)
            oTextOptions = New TextOptions(Me)
        End Sub

        Friend Sub Notifica()
            RaiseEvent Cambiato(Me, EventArgs.Empty)
        End Sub

        Public Property BackColor As Color
            Get
                Return clBackColor
            End Get
            Set(ByVal value As Color)
                clBackColor = value
                Notifica()
            End Set
        End Property

        Public Property ForeColor As Color
            Get
                Return clForeColor
            End Get
            Set(ByVal value As Color)
                clForeColor = value
                Notifica()
            End Set
        End Property

        Public Property Font As Font
            Get
                Return fnFont
            End Get
            Set(ByVal value As Font)
                fnFont = value
                Notifica()
            End Set
        End Property

        Public Property GradientMode As LinearGradientMode
            Get
                Return nGradientMode
            End Get
            Set(ByVal value As LinearGradientMode)
                nGradientMode = value
            End Set
        End Property

        Public ReadOnly Property Options As AppearanceOptions
            Get
                Return oOptions
            End Get
        End Property

        Public ReadOnly Property TextOptions As TextOptions
            Get
                Return oTextOptions
            End Get
        End Property

        ''' <summary>The back colour to use: the set one when UseBackColor, else Empty.</summary>
        Friend Function BackColorUsato() As Color
            If oOptions.UseBackColor AndAlso Not clBackColor.IsEmpty Then Return clBackColor
            Return Color.Empty
        End Function

        Friend Function ForeColorUsato() As Color
            If oOptions.UseForeColor AndAlso Not clForeColor.IsEmpty Then Return clForeColor
            Return Color.Empty
        End Function

        Friend Function FontUsato() As Font
            If oOptions.UseFont Then Return fnFont
            Return Nothing
        End Function
    End Class

    ''' <summary>The tooltip settings of a form: only its appearance is set by the designers.</summary>
    Public Class ToolTipController
        Inherits Component

        Private ReadOnly oAppearance As New AppearanceObject

        Public ReadOnly Property Appearance As AppearanceObject
            Get
                Return oAppearance
            End Get
        End Property
    End Class

End Namespace

Namespace DevExpress.LookAndFeel

    ''' <summary>Painting style of a control; 0 stands for the default style.</summary>
    Public Enum LookAndFeelStyle
        UltraFlat = 1
    End Enum

    ''' <summary>Look-and-feel settings of a control: kept, WinForms paints the control its own way.</summary>
    Public Class UserLookAndFeel
        Private nStyle As LookAndFeelStyle
        Private bUseDefault As Boolean = True

        Public Property Style As LookAndFeelStyle
            Get
                Return nStyle
            End Get
            Set(ByVal value As LookAndFeelStyle)
                nStyle = value
            End Set
        End Property

        Public Property UseDefaultLookAndFeel As Boolean
            Get
                Return bUseDefault
            End Get
            Set(ByVal value As Boolean)
                bUseDefault = value
            End Set
        End Property
    End Class

End Namespace
