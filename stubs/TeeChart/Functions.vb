' Stand-in for the Steema TeeChart charting library: its Functions namespace, which the program
' imports (Form1.vb) without using any of its types.

Namespace Steema.TeeChart.Functions

    ''' <summary>
    ''' Holds no code. A namespace exists in a compiled library only through a type in it, and
    ''' Imports Steema.TeeChart.Functions needs the namespace.
    ''' </summary>
    Public NotInheritable Class FunctionsNamespace
        Private Sub New()
        End Sub
    End Class

End Namespace
