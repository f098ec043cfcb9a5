' Loads a saved shipping address from a Jet database into the form's text boxes and copies the
' part number from Form1. When Button2 is clicked, the edited address replaces the stored one, and
' a sample request is emailed through Outlook. The form then closes. One connection is opened on
' load, reused by the click handler and closed when the form closes, so the click only works after
' Load has run.
Imports System.Data.OleDb
Imports Outlook = Microsoft.Office.Interop.Outlook


Public Class RequestAddress
    ''' <summary>
    ''' Opened in Load and kept open for Button2_Click; FormClosed closes it.
    ''' </summary>
    Public ObjConnection As OleDbConnection
    Public strConnectionString As String

    Private Sub RequestAddress_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        strConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=C:\FENVINIX\Datafiles\ShipData.mdb;"
        ObjConnection = New OleDb.OleDbConnection(strConnectionString)
        ObjConnection.Open()

        ' Only the first row returned is shown; any further rows are ignored.
        Dim ObjCommand As New OleDb.OleDbCommand("SELECT qryAnyShipInfo.[Customer], qryAnyShipInfo.[Company], qryAnyShipInfo.[Add1], qryAnyShipInfo.[Add2], qryAnyShipInfo.[CityStZip], qryAnyShipInfo.[Ph1] FROM(qryAnyShipInfo) ", ObjConnection)
        Dim ObjReader As OleDb.OleDbDataReader
        ObjReader = ObjCommand.ExecuteReader

        ' Read moves to the first row. If the query returns nothing, HasRows is false and the
        ' fields stay blank.
        Call ObjReader.Read()
        If ObjReader.HasRows Then
            Contact.Text = ObjReader("Customer").ToString
            Company.Text = ObjReader("Company").ToString
            Add1.Text = ObjReader("Add1").ToString
            Add2.Text = ObjReader("Add2").ToString
            CityStZip.Text = ObjReader("CityStZip").ToString
            Ph1.Text = ObjReader("Ph1").ToString
        End If
        ObjReader.Close()
        ObjCommand.Dispose()


        ' The part number is taken from Form1 when this form loads; Request Sample sets it each time.
        PartNumber.Text = Form1.FENVINIXPartNumberFINAL.Text


    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        ' Clearing the whole table first means that, after the insert, tblShipInfo holds only the
        ' address just submitted.
        Dim cmdDelete As OleDbCommand = New OleDbCommand("DELETE tblShipInfo.* FROM tblShipInfo; ", Me.ObjConnection)
        cmdDelete.ExecuteScalar()
        cmdDelete.Dispose()

        ' OleDb matches "?" placeholders by position, not by name, so the parameters must be added
        ' in the same order as the column list.
        Dim s As String = "INSERT INTO tblShipInfo ( Customer, Company, Add1, Add2, CityStZip, Ph1 ) " & "VALUES (?, ?, ?, ?, ?, ?); "
        Dim cmdInsert As OleDbCommand = New OleDbCommand(s, Me.ObjConnection)
        cmdInsert.Parameters.AddWithValue("@Customer", Me.Contact.Text)
        cmdInsert.Parameters.AddWithValue("@Company", Me.Company.Text)
        cmdInsert.Parameters.AddWithValue("@Add1", Me.Add1.Text)
        cmdInsert.Parameters.AddWithValue("@Add2", Me.Add2.Text)
        cmdInsert.Parameters.AddWithValue("@CityStZip", Me.CityStZip.Text)
        cmdInsert.Parameters.AddWithValue("@Ph1", Me.Ph1.Text)
        cmdInsert.ExecuteScalar()
        cmdInsert.Dispose()

        ' Create the Outlook application.
        Dim oApp As Outlook.Application = CreateObject("Outlook.Application", "")

        ' Create a new mail item.
        Dim oMsg As Outlook.MailItem = oApp.CreateItem(Outlook.OlItemType.olMailItem)
        oMsg.Recipients.Add("rfsamples@vendor.example")
        oMsg.Subject = "SAMPLE"
        oMsg.To = "rfsamples@vendor.example"
        ' Each field becomes its own "Label: value" line. Part Number is last and has no trailing
        ' line break.
        oMsg.Body = "Customer: " & (Me.Contact.Text + vbCrLf)
        oMsg.Body += "Company: " & (Me.Company.Text + vbCrLf)
        oMsg.Body += "Address1: " & (Me.Add1.Text + vbCrLf)
        oMsg.Body += "Address2: " & (Me.Add2.Text + vbCrLf)
        oMsg.Body += "CityStateZip: " & (Me.CityStZip.Text + vbCrLf)
        oMsg.Body += "Phone: " & (Me.Ph1.Text + vbCrLf)
        oMsg.Body += "Qty: " & (Me.Qty.Text + vbCrLf)
        oMsg.Body += "Part Number: " & (Me.PartNumber.Text)
        oMsg.Send()
        oMsg = Nothing
        oApp = Nothing
        MsgBox("Done")
        Me.Close()

    End Sub

    ''' <summary>
    ''' Releases the connection opened in Load.
    ''' </summary>
    Private Sub RequestAddress_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ObjConnection.Close()
    End Sub

End Class
