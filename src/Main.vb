''' <summary>
''' On load, wires the order button to ORDER_NOW, then runs INIT_OBRILIN.
''' </summary>
Public Class Main

    Private Sub Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        AddHandler ORDERBUTTON.Click, AddressOf ORDER_NOW
        INIT_OBRILIN()
    End Sub

End Class
