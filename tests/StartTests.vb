Imports System.Windows.Forms
Imports Xunit

Public Class StartTests

    <Fact>
    Public Sub BothFormsListTheClocksOfTipoOneInNameOrder()
        NewDatabase()
        AddClock("Norte", 1, "EtherNet", "127.0.0.1")
        AddClock("almacen", 2, "Directa", "...")
        ' Viejo is stored with Tipo 0, so neither list shows it; "almacen" coming before "Norte"
        ' shows that both forms order names without regard to case.
        AddClock("Viejo", 3, "Directa", "...", Tipo:=0)
        Using Terminales = Open(Of Terminales_HP.frmHandPunch)(), Poleo = Open(Of Poleo_HP.Poleo_HP)()
            Assert.Equal({"almacen", "Norte"}, Items(Terminales.LstRelojes))
            ' Poleo_HP does not expose its list as a member, so the test finds the ListBox by its
            ' control name.
            Assert.Equal({"almacen", "Norte"}, Items(Find(Of ListBox)(Poleo, "LstRelojes")))
        End Using
    End Sub
End Class
