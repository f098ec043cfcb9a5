Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Reflection
Imports System.Runtime.Remoting.Messaging
Imports System.Runtime.Remoting.Proxies

''' <summary>
''' What the user does with a chosen part: print preview, the web pages, the chart cursor and
''' closing the window. The part is the Accu-P 0603 10pF (06035A100 in IxriVel.sql), with its ESR
''' drawn on pane 1; the low-inductance report pages are those of LICC and LGA 100 nF parts
''' (IxriVelLICC.sql, IxriVelLGA.sql) on their 7" reel.
''' </summary>
<Collection("Program")>
Public Class OutputTests

    Private Shared Function ChoosePart() As IxriVel.Form1
        Dim f As IxriVel.Form1 = Pick(Function(x) x.AccuPToolStripMenuItem1, "0603", "100 = 10pF", "A = NP0")
        ' A family's command leaves the last item selected, so another item comes first.
        Ui(Sub() f.View1.SelectedItem = "Q vs FREQ (x,y)")
        Ui(Sub() f.View1.SelectedItem = "ESR vs FREQ (x,y)")
        Return f
    End Function

    <Fact>
    Public Sub PrintPreviewDrawsTheReportPageOfThePart()
        Dim f As IxriVel.Form1 = ChoosePart()
        Dim page As Bitmap = Preview(f)
        ' Title and specification in the label font and the form's font, at the handler's places.
        Dim title As Font = Ui(Function() f.Label16.Font)
        Dim body As Font = Ui(Function() f.Font)
        Assert.True(Ui(Function() Drew(page, "FENVINIX Chart Output for part: 06035A100", title, 195, 140)))
        Assert.True(Ui(Function() Drew(page, "Size: 0603", body, 290, 170)))
        Assert.True(Ui(Function() Drew(page, "Cap (pF): 100 = 10pF", body, 290, 185)))
        Assert.True(Ui(Function() Drew(page, "Dieletctric: A = NP0", body, 290, 200)))
        Assert.True(Ui(Function() Drew(page, "Voltage: 5 = 50V", body, 290, 215)))
        ' One view chosen: the results block at x 220 and the caption of graph 1 below it.
        Assert.True(Ui(Function() Drew(page, "Series Resonance:       2516 GHz", body, 220, 285)))
        Assert.True(Ui(Function() Drew(page, "Graph 1: ESR vs FREQ (x,y)", body, 200, 485)))
    End Sub

    <Fact>
    Public Sub PrintPreviewOfLiccPrintsTerminationPackagingAndThickness()
        Dim f As IxriVel.Form1 = Pick(Function(x) x.LICCRoHSToolStripMenuItem, "0508", "104 = 100000pF", "C = X7R")
        Ui(Sub() f.radTol1.Checked = True)
        Ui(Sub() f.radTerm1.Checked = True)
        Ui(Sub() f.radPack1.Checked = True)
        Ui(Sub() f.View1.SelectedItem = "Impedance vs FREQ (x,y)")
        Dim page As Bitmap = Preview(f)
        Dim body As Font = Ui(Function() f.Font)
        ' The LICC command's captions: the termination whole, the packaging split at its "/".
        Assert.True(Ui(Function() Drew(page, "Termination: T = Plated Ni and Sn", body, 290, 245)))
        Assert.True(Ui(Function() Drew(page, "Packaging: 2 = 7"" Reel ", body, 290, 260)))
        Assert.True(Ui(Function() Drew(page, "Thickness: S=0.55mm max", body, 290, 275)))
    End Sub

    <Fact>
    Public Sub PrintPreviewOfLgaWithoutPane3HasNoGraph2Caption()
        Dim f As IxriVel.Form1 = Pick(Function(x) x.LGAToolStripMenuItem, "0306", "104 = 100000pF", "C = X7R")
        Ui(Sub() f.radTol1.Checked = True)
        Ui(Sub() f.radTerm1.Checked = True)
        Ui(Sub() f.radPack1.Checked = True)
        Ui(Sub() f.View1.SelectedItem = "Impedance vs FREQ (x,y)")
        Dim page As Bitmap = Preview(f)
        Dim body As Font = Ui(Function() f.Font)
        Assert.True(Ui(Function() Drew(page, "Packaging: 2 = 7"" Reel ", body, 290, 260)))
        Assert.True(Ui(Function() Drew(page, "Thickness: S=0.55mm max", body, 290, 275)))
        ' Pane 1 only: graph 1's caption at the low-inductance place, none for pane 3's "Select Output".
        Assert.True(Ui(Function() Drew(page, "Graph 1: Impedance vs FREQ (x,y)", body, 175, 470)))
        Assert.False(Ui(Function() Drew(page, "Graph 2: Select Output", body, 450, 470)))
    End Sub

    ''' <summary>
    ''' Output > Print Preview: the first page rendered, after Form1's handler drew it once; the
    ''' preview, and any error box the printing left, are closed.
    ''' </summary>
    Private Shared Function Preview(ByVal f As IxriVel.Form1) As Bitmap
        ' Handlers run in the order they were added, so this one runs after Form1's has drawn.
        Dim pages As Integer = 0
        Dim counter As PrintPageEventHandler = Sub(s, e) pages += 1
        AddHandler f.PictureBox1.ChartPrint, counter
        Dim before As Form() = Application.OpenForms.Cast(Of Form)().ToArray()
        Try
            Dim shown As IAsyncResult = Start(Sub() f.CurrentViewToolStripMenuItem.PerformClick())
            Dim d As PrintPreviewDialog = CType(WaitFor(Function(x) TypeOf x Is PrintPreviewDialog), PrintPreviewDialog)
            Dim page As Bitmap = Nothing
            For i As Integer = 1 To 100
                Thread.Sleep(100)
                page = Ui(Function() PageOf(d))
                If page IsNot Nothing Then Exit For
            Next
            ' Closes the preview, and any error box the printing left on top of it, newest first.
            For Each opened As Form In Application.OpenForms.Cast(Of Form)().Except(before).Reverse().ToArray()
                opened.Invoke(New Action(Sub() opened.Close()))
            Next
            App().EndInvoke(shown)
            Assert.Equal(1, pages)
            Return page
        Finally
            RemoveHandler f.PictureBox1.ChartPrint, counter
        End Try
    End Function

    ''' <summary>The first page the preview rendered (Mono keeps the pages in page_infos).</summary>
    Private Shared Function PageOf(ByVal d As PrintPreviewDialog) As Bitmap
        Dim infos As PreviewPageInfo() = CType(GetType(PrintPreviewControl).GetField("page_infos", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(d.PrintPreviewControl), PreviewPageInfo())
        If infos Is Nothing OrElse infos.Length = 0 Then Return Nothing
        Return New Bitmap(infos(0).Image)
    End Function

    ''' <summary>
    ''' Whether the page shows exactly this text at (x, y): the line's box, and 20 pixels after it,
    ''' matches the same text drawn in black on a blank page of the same size.
    ''' </summary>
    Private Shared Function Drew(ByVal page As Bitmap, ByVal text As String, ByVal font As Font, ByVal x As Integer, ByVal y As Integer) As Boolean
        Using expected As New Bitmap(page.Width, page.Height), g As Graphics = Graphics.FromImage(expected)
            g.Clear(Color.White)
            g.DrawString(text, font, Brushes.Black, x, y)
            Dim box As Size = Size.Ceiling(g.MeasureString(text, font))
            For j As Integer = y To y + CInt(font.GetHeight(g)) - 1
                For i As Integer = x To x + box.Width + 20
                    If page.GetPixel(i, j) <> expected.GetPixel(i, j) Then Return False
                Next
            Next
        End Using
        Return True
    End Function

    <Fact>
    Public Sub CloseApplicationClosesTheWindow()
        Dim other As IxriVel.Form1 = Ui(Function()
                                            Dim g As New IxriVel.Form1
                                            g.Show()
                                            Return g
                                        End Function)
        Ui(Sub() other.CloseApplicationToolStripMenuItem.PerformClick())
        Assert.True(Ui(Function() other.IsDisposed))
        Assert.True(Ui(Function() App().Visible))
    End Sub

    ''' <summary>
    ''' Mono has no web engine here: Navigate hands the URL to a null engine, and Url stays Nothing.
    ''' This stands between the WebBrowser and that engine and keeps the URLs it is given.
    ''' </summary>
    Private Class UrlRecorder
        Inherits RealProxy
        Private ReadOnly target As Object
        Private ReadOnly urls As List(Of String)

        Public Sub New(ByVal type As Type, ByVal target As Object, ByVal urls As List(Of String))
            MyBase.New(type)
            Me.target = target : Me.urls = urls
        End Sub

        Public Overrides Function Invoke(ByVal msg As IMessage) As IMessage
            Dim c As IMethodCallMessage = CType(msg, IMethodCallMessage)
            Dim result As Object = Nothing
            If c.MethodName = "get_Navigation" Then
                Dim m As MethodInfo = CType(c.MethodBase, MethodInfo)
                result = New UrlRecorder(m.ReturnType, m.Invoke(target, Nothing), urls).GetTransparentProxy()
            ElseIf c.MethodName = "Go" AndAlso TypeOf c.Args(0) Is String Then
                urls.Add(CStr(c.Args(0)))
            Else
                result = c.MethodBase.Invoke(target, c.Args)
            End If
            Return New ReturnMessage(result, Nothing, 0, c.LogicalCallContext, c)
        End Function
    End Class

    <Fact>
    Public Sub LinkButtonsOpenThePartsPagesInTheBrowser()
        Dim f As IxriVel.Form1 = ChoosePart()
        Ui(Sub() f.radTol7.Checked = True)
        Dim urls As New List(Of String)
        Dim host As FieldInfo = GetType(WebBrowserBase).GetField("webHost", BindingFlags.NonPublic Or BindingFlags.Instance)
        Dim engine As Object = Nothing
        Ui(Sub()
               Dim b As WebBrowser = IxriVel.My.Forms.BrowserView.WebBrowser1
               engine = host.GetValue(b)
               host.SetValue(b, New UrlRecorder(host.FieldType, engine, urls).GetTransparentProxy())
               IxriVel.My.Forms.BrowserView.Visible = False
           End Sub)
        Try
            ' Spec, Pad Layout and S2P File open the 0603 links of tblSize; Stock Check sends the
            ' first 10 characters of the part number 06035A100FB.
            Ui(Sub() f.Button1.PerformClick())
            Assert.True(Ui(Function() IxriVel.My.Forms.BrowserView.Visible))
            Ui(Sub() f.Button2.PerformClick())
            Ui(Sub() f.Button4.PerformClick())
            Ui(Sub() f.Button3.PerformClick())
            Assert.Equal(New String() {
                "https://www.vendor.example/capacitors/accu-p/0603/spec-sheet.pdf",
                "https://www.vendor.example/capacitors/accu-p/0603/pad-layout.pdf",
                "https://www.vendor.example/capacitors/accu-p/0603/s-parameters.zip",
                "http://www.stkcheck.com/evs/avxcorp/avxcorpheader.asp?mfg=avxcorp&Part=06035A100F"}, urls)
        Finally
            Ui(Sub() host.SetValue(IxriVel.My.Forms.BrowserView.WebBrowser1, engine))
        End Try
    End Sub

    <Fact>
    Public Sub HelpOpensTheBrowser()
        Dim f As IxriVel.Form1 = App()
        Ui(Sub() IxriVel.My.Forms.BrowserView.Visible = False)
        Ui(Sub() f.HelpToolStripMenuItem.PerformClick())
        Assert.True(Ui(Function() IxriVel.My.Forms.BrowserView.Visible))
    End Sub

    <Fact>
    Public Sub DraggingTheCursorOnPane1ReadsThePartAtThatFrequency()
        Dim f As IxriVel.Form1 = ChoosePart()
        Dim chart As Steema.TeeChart.TChart = f.PictureBox1
        ' The chart lays out its plot area when it paints; the frequency box starts from 0 so that
        ' only the drag can show 50.
        Ui(Sub() chart.Refresh())
        Ui(Sub() f.selFREQ.Text = "0")
        ' Drags with the left button along the middle of the chart until the box reads 50 MHz.
        Dim drag As MethodInfo = GetType(Control).GetMethod("OnMouseMove", BindingFlags.NonPublic Or BindingFlags.Instance)
        Dim y As Integer = Ui(Function() chart.Height) \ 2
        For x As Integer = 0 To Ui(Function() chart.Width) - 1
            Dim at As Integer = x
            Ui(Sub() drag.Invoke(chart, New Object() {New MouseEventArgs(MouseButtons.Left, 0, at, y, 0)}))
            If Ui(Function() f.selFREQ.Text) = "50" Then Exit For
        Next
        Assert.Equal("50", Ui(Function() f.selFREQ.Text))
        Assert.Equal(50, Ui(Function() f.FreqBar1.Value))
        Assert.InRange(Ui(Function() f.CursorTool1.XValue), 49.5, 50.5)
        ' S11 and S12 of tblSParam at 50 MHz; ESR, Q and |Z| of the part's model between its
        ' points at 39.905 and 50.238 MHz.
        Assert.Equal("-0.4094", Ui(Function() f.CurS11.Text))
        Assert.Equal("-10.4629", Ui(Function() f.CurS12.Text))
        Assert.Equal("0.0364", Ui(Function() f.TextBox5.Text))
        Assert.Equal("8748.0036", Ui(Function() f.CurQ.Text))
        Assert.Equal("318.1842", Ui(Function() f.TextBox7.Text))
    End Sub

End Class
