' Stand-in for the obfuscator's string class that frmDbCompare.SpareTabsAndForm.Designer.vb calls
' for its control names, texts and icon key. The real class hides the program's own strings; this
' one decodes nothing: it gives the number it is asked for as text, a neutral placeholder, so the
' form builds and opens.
Namespace IBhWnaI9j6ZhEjKky1

    Friend NotInheritable Class WHFCqNrnw2YEqlVSJq

        Friend Shared Function q(ByVal ai_Index As Integer) As String
            Return ai_Index.ToString()
        End Function

    End Class

End Namespace
