Imports System.Windows.Forms
Imports Xunit

Public Class PoleoTests

    Private Function Open() As Poleo_HP.Poleo_HP
        Dim Form As New Poleo_HP.Poleo_HP
        Form.Show()
        Return Form
    End Function

    Private Function Find(Of T As Control)(ByVal Form As Form, ByVal Name As String) As T
        Return CType(Form.Controls.Find(Name, True)(0), T)
    End Function

    <Fact>
    Public Sub ListsTheClocksOfTipoOneInNameOrder()
        NewDatabase()
        AddClock("Norte", 1, "EtherNet", "127.0.0.1")
        AddClock("almacen", 2, "Directa", "...")
        AddClock("Viejo", 3, "Directa", "...", Tipo:=0)
        Using Form = Open()
            Assert.Equal({"almacen", "Norte"}, Items(Find(Of ListBox)(Form, "LstRelojes")))
        End Using
    End Sub
End Class
