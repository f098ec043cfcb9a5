Imports System.Drawing.Drawing2D
Imports System.Math
Imports System.Array
Imports System.Drawing.Printing
Imports Steema.TeeChart
Imports Steema.TeeChart.Styles
Imports System.Data.OleDb
Imports System.IO.Path
Imports System.ComponentModel
Imports Outlook = Microsoft.Office.Interop.Outlook
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is False when the finalizer calls this, and other managed objects may already
        ' be finalized then, so components is only disposed on an explicit Dispose.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call runs in both cases so the form still frees its own window handle and
        ' resources.
        MyBase.Dispose(disposing)
    End Sub

#End Region

    ''' <summary>
    ''' VB bounds are upper indices, so this is 8 rows by 5001 columns (0 to 7, 0 to 5000), about
    ''' 320 KB of doubles allocated with each form; index 5001 throws IndexOutOfRangeException.
    ''' </summary>
    Dim ESRarray(7, 5000) As Double
    ''' <summary>
    ''' Same rule gives 6 rows by 5001 columns here, so loops should stop at 5000 inclusive, as
    ''' UBound(SParray, 2) returns.
    ''' </summary>
    Dim SParray(5, 5000) As Double
End Class
