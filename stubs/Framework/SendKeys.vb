' Stand-in for WinForms' SendKeys as the forms of src/ call it (not its code). Mono's SendKeys sends a
' function key as the letter of the same key code ({F1} arrives as P), so {F1}, the key the forms send for
' the help, is pressed here on the form that holds the focus; any other keys go on to WinForms' SendKeys.
Namespace SytaVan

    Public NotInheritable Class SendKeys

        Public Shared Sub Send(ByVal strTasti As String)
            If strTasti.ToUpperInvariant <> "{F1}" Then
                System.Windows.Forms.SendKeys.Send(strTasti)
                Return
            End If
            Dim frm As FRM__CHIL = Application.OpenForms.OfType(Of FRM__CHIL).FirstOrDefault(Function(f) f.ContainsFocus)
            If frm IsNot Nothing Then frm.PremiTasto(Keys.F1)
        End Sub

    End Class

End Namespace
