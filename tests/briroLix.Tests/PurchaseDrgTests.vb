<Collection("db")>
Public Class PurchaseDrgTests
    <Fact>
    Public Sub Explore()
        Start()
        Dim f = OpenFromMenu("DrugInList", "frmDrug구입내역")
        Assert.NotNull(f)
        Console.WriteLine(String.Join("|", Said))
        f.Close()
        Dim g = OpenFromMenu("DRG", "frmDRG코드등록")
        Assert.NotNull(g)
        g.Close()
    End Sub
End Class
