' Stand-in for VB6.TabLayout of the VB6 compatibility library (Microsoft.VisualBasic.Compatibility),
' which is not to be had here: only the member that Semafori calls.
Namespace Microsoft.VisualBasic.Compatibility.VB6
    Public Module Impaginazione
        ''' <summary>
        ''' Lays the items out as columns separated by tabs.
        ''' </summary>
        Public Function TabLayout(ByVal ParamArray Elementi() As Object) As String
            Return String.Join(vbTab, Elementi)
        End Function
    End Module
End Namespace
