' Stand-in for DevExpress.XtraTab (not its code): a tab control whose pages are panels, built on WinForms.
' Written from the callers in src/ only. A strip of tabs at the top shows the Text of every visible page;
' clicking a tab (or Alt + the page's "&" letter) selects its page, the only one shown below the strip.
' A page's Visible says whether the page (and its tab) is there at all.
Imports System.ComponentModel

Namespace DevExpress.XtraTab

    ''' <summary>A page of a tab control.</summary>
    Public Class XtraTabPage
        Inherits Panel

        Private bPaginaVisibile As Boolean = True

        ''' <summary>Whether the page and its tab are shown in the tab control.</summary>
        Public Shadows Property Visible As Boolean
            Get
                Return bPaginaVisibile
            End Get
            Set(ByVal value As Boolean)
                bPaginaVisibile = value
                Dim tc As XtraTabControl = TryCast(Parent, XtraTabControl)
                If tc IsNot Nothing Then
                    tc.AggiornaPagine()
                Else
                    MyBase.Visible = value
                End If
            End Set
        End Property

        ''' <summary>Shows or hides the panel of the page (the tab control shows the selected one only).</summary>
        Friend Sub Mostra(ByVal bMostra As Boolean)
            MyBase.Visible = bMostra
        End Sub

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            MyBase.OnTextChanged(e)
            Dim tc As XtraTabControl = TryCast(Parent, XtraTabControl)
            If tc IsNot Nothing Then tc.AggiornaPagine()
        End Sub
    End Class

    ''' <summary>The pages of a tab control, in the order of their tabs.</summary>
    Public Class XtraTabPageCollection
        Private ReadOnly oTab As XtraTabControl
        Friend ReadOnly lstPagine As New List(Of XtraTabPage)

        Friend Sub New(ByVal tc As XtraTabControl)
            oTab = tc
        End Sub

        Public Sub AddRange(ByVal pages As XtraTabPage())
            For Each pg As XtraTabPage In pages
                If Not lstPagine.Contains(pg) Then lstPagine.Add(pg)
                oTab.AggiungiPagina(pg)
            Next
            oTab.AggiornaPagine()
        End Sub
    End Class

    ''' <summary>The tab control.</summary>
    Public Class XtraTabControl
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly oTabPages As XtraTabPageCollection
        Private ReadOnly ctlLinguette As Linguette
        Private pgSelezionata As XtraTabPage

        Public Sub New()
            oTabPages = New XtraTabPageCollection(Me)
            ctlLinguette = New Linguette(Me) With {.Dock = DockStyle.Top}
            Controls.Add(ctlLinguette)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            AggiornaPagine()
        End Sub

        Public ReadOnly Property TabPages As XtraTabPageCollection
            Get
                Return oTabPages
            End Get
        End Property

        Friend Sub AggiungiPagina(ByVal pg As XtraTabPage)
            pg.Dock = DockStyle.Fill
            If pg.Parent IsNot Me Then Controls.Add(pg)
            ' The strip is laid out first (last in the z-order), the pages fill the rest.
            ctlLinguette.SendToBack()
            pg.BringToFront()
        End Sub

        ''' <summary>The pages whose tab is shown.</summary>
        Friend Function PagineVisibili() As List(Of XtraTabPage)
            Return oTabPages.lstPagine.Where(Function(p) p.Visible).ToList
        End Function

        ''' <summary>Keeps a visible page selected and shows it alone.</summary>
        Friend Sub AggiornaPagine()
            Dim lstVisibili As List(Of XtraTabPage) = PagineVisibili()
            ' A page selected before it is added stays selected until it is.
            Dim bInAttesa As Boolean = pgSelezionata IsNot Nothing AndAlso Not oTabPages.lstPagine.Contains(pgSelezionata)
            If Not bInAttesa AndAlso (pgSelezionata Is Nothing OrElse Not lstVisibili.Contains(pgSelezionata)) Then
                pgSelezionata = lstVisibili.FirstOrDefault
            End If
            For Each pg As XtraTabPage In oTabPages.lstPagine
                pg.Mostra(pg Is pgSelezionata)
            Next
            If pgSelezionata IsNot Nothing Then pgSelezionata.BringToFront()
            ctlLinguette.Height = Font.Height + 10
            ctlLinguette.Invalidate()
        End Sub

        ''' <summary>The selected page. A page not yet added is selected when it is added.</summary>
        Public Property SelectedTabPage As XtraTabPage
            Get
                If pgSelezionata IsNot Nothing AndAlso Not oTabPages.lstPagine.Contains(pgSelezionata) Then Return Nothing
                Return pgSelezionata
            End Get
            Set(ByVal value As XtraTabPage)
                If value Is Nothing Then Return
                pgSelezionata = value
                AggiornaPagine()
            End Set
        End Property

        ''' <summary>The place in TabPages of the selected page (-1 when none).</summary>
        Public Property SelectedTabPageIndex As Integer
            Get
                If pgSelezionata Is Nothing Then Return -1
                Return oTabPages.lstPagine.IndexOf(pgSelezionata)
            End Get
            Set(ByVal value As Integer)
                If value < 0 OrElse value >= oTabPages.lstPagine.Count Then Return
                If Not oTabPages.lstPagine(value).Visible Then Return
                pgSelezionata = oTabPages.lstPagine(value)
                AggiornaPagine()
            End Set
        End Property

        Protected Overrides Function ProcessMnemonic(ByVal charCode As Char) As Boolean
            If Visible AndAlso Enabled Then
                For Each pg As XtraTabPage In PagineVisibili()
                    If IsMnemonic(charCode, pg.Text) Then
                        SelectedTabPage = pg
                        Return True
                    End If
                Next
            End If
            Return MyBase.ProcessMnemonic(charCode)
        End Function

        Protected Overrides Sub OnFontChanged(ByVal e As EventArgs)
            MyBase.OnFontChanged(e)
            AggiornaPagine()
        End Sub

        ''' <summary>The strip of tabs.</summary>
        Private Class Linguette
            Inherits Control

            Private ReadOnly oTab As XtraTabControl
            Private fnGrassetto As Font

            Public Sub New(ByVal tc As XtraTabControl)
                oTab = tc
                SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint, True)
                SetStyle(ControlStyles.Selectable, False)
            End Sub

            Private Shared Function Testo(ByVal pg As XtraTabPage) As String
                Dim str As String = pg.Text.Replace("&&", ChrW(1))
                Return str.Replace("&", "").Replace(ChrW(1), "&")
            End Function

            ''' <summary>The rectangles of the tabs of the visible pages.</summary>
            Private Function Rettangoli() As List(Of KeyValuePair(Of XtraTabPage, Rectangle))
                Dim lst As New List(Of KeyValuePair(Of XtraTabPage, Rectangle))
                Dim x As Integer = 2
                For Each pg As XtraTabPage In oTab.PagineVisibili()
                    Dim w As Integer = TextRenderer.MeasureText(Testo(pg), Grassetto()).Width + 16
                    lst.Add(New KeyValuePair(Of XtraTabPage, Rectangle)(pg, New Rectangle(x, 2, w, Height - 2)))
                    x += w + 1
                Next
                Return lst
            End Function

            Private Function Grassetto() As Font
                If fnGrassetto Is Nothing OrElse fnGrassetto.FontFamily.Name <> Font.FontFamily.Name OrElse fnGrassetto.Size <> Font.Size Then fnGrassetto = New Font(Font, FontStyle.Bold)
                Return fnGrassetto
            End Function

            Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
                MyBase.OnPaint(e)
                Dim g As Graphics = e.Graphics
                g.DrawLine(SystemPens.ControlDark, 0, Height - 1, Width, Height - 1)
                For Each kv As KeyValuePair(Of XtraTabPage, Rectangle) In Rettangoli()
                    Dim rc As Rectangle = kv.Value
                    Dim bSel As Boolean = kv.Key Is oTab.SelectedTabPage
                    Using br As New SolidBrush(If(bSel, SystemColors.Window, SystemColors.Control))
                        g.FillRectangle(br, rc)
                    End Using
                    g.DrawRectangle(SystemPens.ControlDark, rc.X, rc.Y, rc.Width, rc.Height - If(bSel, 0, 1))
                    If bSel Then g.DrawLine(SystemPens.Window, rc.X + 1, rc.Bottom - 1, rc.Right - 1, rc.Bottom - 1)
                    TextRenderer.DrawText(g, Testo(kv.Key), If(bSel, Grassetto(), Font), rc, ForeColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.NoPrefix)
                Next
            End Sub

            Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
                MyBase.OnMouseDown(e)
                If e.Button <> MouseButtons.Left Then Return
                For Each kv As KeyValuePair(Of XtraTabPage, Rectangle) In Rettangoli()
                    If kv.Value.Contains(e.Location) Then oTab.SelectedTabPage = kv.Key
                Next
            End Sub
        End Class
    End Class

End Namespace
