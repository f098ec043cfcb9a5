''' <summary>
''' The program started as its users start it: the main form loads and opens its database.
''' </summary>
<Collection("Program")>
Public Class StartTests

    <Fact>
    Public Sub StartsWithNoProductAndFillsThePartTable()
        Dim f As IxriVel.Form1 = App()
        Assert.Equal("FENVINIX Component Simulator: No Product Selected (Select from Product Selection Menu Item)", StartTitle)
        Assert.Equal("None Selected", StartPart)
        Assert.True(Ui(Function() f.IxriVelDataSet1.FENVINIX_Caps.Count) > 0)
        Assert.True(File.Exists(Path.Combine(DataFolder, "IxriVel.mdb")))
    End Sub

End Class
