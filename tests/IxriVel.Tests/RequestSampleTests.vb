Imports System.Data.Common

''' <summary>
''' Request Sample: the shipping form opens on the saved record (ShipData.sql) and the chosen part,
''' also when it is already open, and Submit replaces the record and mails the request.
''' </summary>
<Collection("Program")>
Public Class RequestSampleTests

    ''' <summary>
    ''' Reads the six address boxes and the part number in a fixed order, so a whole form is
    ''' compared in one assertion; call it through Ui, since the boxes belong to the program's
    ''' thread.
    ''' </summary>
    Private Shared Function Fields(ByVal r As IxriVel.RequestAddress) As String()
        Return New String() {r.Contact.Text, r.Company.Text, r.Add1.Text, r.Add2.Text, r.CityStZip.Text, r.Ph1.Text, r.PartNumber.Text}
    End Function

    ''' <summary>
    ''' WaitFor returns any shown RequestAddress, including one already open, so a second call can
    ''' hand back the same instance.
    ''' </summary>
    Private Shared Function Request() As IxriVel.RequestAddress
        Ui(Sub() App().Button9.PerformClick())
        Return CType(WaitFor(Function(x) TypeOf x Is IxriVel.RequestAddress), IxriVel.RequestAddress)
    End Function

    <Fact>
    Public Sub SubmitReplacesTheAddressAndMailsTheRequest()
        Dim f As IxriVel.Form1 = App()
        Ui(Sub() f.AccuPToolStripMenuItem1.PerformClick())
        Ui(Sub() f.selSize.SelectedItem = "0603")
        Ui(Sub() f.selCap.SelectedItem = "100 = 10pF")
        Ui(Sub() f.selTemp.SelectedIndex = 0)
        ' radTol7 makes the order code 06035A100FB, the value the part-number box must show below.
        Ui(Sub() f.radTol7.Checked = True)
        Dim r As IxriVel.RequestAddress = Request()
        Assert.Equal(New String() {"Pat Example", "Example Radio Works", "100 Sample Street", "Suite 4", "Springfield, ST 00000", "555-0100", "06035A100FB"}, Ui(Function() Fields(r)))

        ' Qty is not among Fields, so it is checked only in the mail body.
        Ui(Sub()
               r.Contact.Text = "Lee Tester" : r.Company.Text = "Bench Labs" : r.Add1.Text = "7 Test Road"
               r.Add2.Text = "Unit 2" : r.CityStZip.Text = "Testville, TS 12345" : r.Ph1.Text = "555-0199"
               r.Qty.Text = "25"
           End Sub)
        ' Submit ends with a "Done" box, closed here as the user would.
        Dim submitted As IAsyncResult = Start(Sub() r.Button2.PerformClick())
        ' Start returns while the modal box is still up; closing it lets the click's handler
        ' finish, and EndInvoke then waits for that handler and rethrows any exception it raised.
        Dim done As Form = WaitFor(Function(x) x.GetType().Name = "MessageBoxForm")
        done.Invoke(New Action(Sub() done.Close()))
        App().EndInvoke(submitted)
        Assert.True(Ui(Function() r.IsDisposed))

        ' Assert.Single fails unless the fresh outbox holds exactly one file, the mail this Submit
        ' wrote.
        Dim mail As String = Assert.Single(Directory.GetFiles(Outbox))
        Assert.Equal("To: rfsamples@vendor.example" & vbCrLf & "Recipients: rfsamples@vendor.example" & vbCrLf & "Subject: SAMPLE" & vbCrLf & vbCrLf &
                     "Customer: Lee Tester" & vbCrLf & "Company: Bench Labs" & vbCrLf & "Address1: 7 Test Road" & vbCrLf & "Address2: Unit 2" & vbCrLf &
                     "CityStateZip: Testville, TS 12345" & vbCrLf & "Phone: 555-0199" & vbCrLf & "Qty: 25" & vbCrLf & "Part Number: 06035A100FB", File.ReadAllText(mail))

        ' ShipData.mdb holds the new record alone (read through the program's OleDb, over Jet's
        ' stand-in), and the form opens on it again.
        Dim rows As New List(Of String)
        Using cn As DbConnection = CType(Activator.CreateInstance(GetType(IxriVel.Form1).Assembly.GetType("System.Data.OleDb.OleDbConnection"), "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=C:\FENVINIX\Datafiles\ShipData.mdb;"), DbConnection)
            cn.Open()
            Dim cmd As DbCommand = cn.CreateCommand()
            cmd.CommandText = "SELECT Customer, Company, Add1, Add2, CityStZip, Ph1 FROM tblShipInfo"
            Using rd As DbDataReader = cmd.ExecuteReader()
                Do While rd.Read()
                    ' GetString is read on all six columns, so each must hold text; the values are
                    ' joined with "|" so that a row compares as one string.
                    rows.Add(String.Join("|", Enumerable.Range(0, 6).Select(Function(i) rd.GetString(i))))
                Loop
            End Using
        End Using
        ' A single row shows that Submit replaced the old record instead of adding a second one.
        Assert.Equal(New String() {"Lee Tester|Bench Labs|7 Test Road|Unit 2|Testville, TS 12345|555-0199"}, rows)
        ' The first form was disposed, so this opens a new one, and its fields can only come from
        ' the stored record.
        Dim again As IxriVel.RequestAddress = Request()
        Dim shown As String() = Ui(Function() Fields(again))
        ' Closing before the assertion means a failed comparison still leaves no form open for the
        ' other tests in the shared program.
        Ui(Sub() again.Close())
        Assert.Equal(New String() {"Lee Tester", "Bench Labs", "7 Test Road", "Unit 2", "Testville, TS 12345", "555-0199", "06035A100FB"}, shown)
    End Sub

    <Fact>
    Public Sub RequestSampleAgainShowsThePartChosenNow()
        Dim f As IxriVel.Form1 = Pick(Function(x) x.AccuPToolStripMenuItem1, "0603", "100 = 10pF", "A = NP0")
        Ui(Sub() f.radTol7.Checked = True)
        Dim r As IxriVel.RequestAddress = Request()
        Try
            Assert.Equal("06035A100FB", Ui(Function() r.PartNumber.Text))
            ' The form is left open; another part (04025A1R0 in IxriVel.sql), then Request Sample again.
            Pick(Function(x) x.AccuPToolStripMenuItem1, "0402", "1R0 = 1.0pF", "A = NP0")
            ' Assert.Same shows that the open form is reused, not opened a second time.
            Assert.Same(r, Request())
            Assert.Equal("04025A1R0", Ui(Function() r.PartNumber.Text))
        Finally
            ' Finally closes the form even when an assertion fails, because every test class
            ' shares the one running program.
            Ui(Sub() r.Close())
        End Try
    End Sub

End Class
