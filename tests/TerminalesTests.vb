Imports Terminales_HP
Imports Xunit

Public Class TerminalesTests

    Private Function Open() As frmHandPunch
        Dim Form As New frmHandPunch
        Form.Show()
        Return Form
    End Function

    <Fact>
    Public Sub ListsTheClocksOfTipoOneInNameOrder()
        NewDatabase()
        AddClock("Norte", 1, "EtherNet", "127.0.0.1")
        AddClock("almacen", 2, "Directa", "...")
        AddClock("Viejo", 3, "Directa", "...", Tipo:=0)
        Using Form = Open()
            Assert.Equal({"almacen", "Norte"}, Items(Form.LstRelojes))
        End Using
    End Sub
End Class
