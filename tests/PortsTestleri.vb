''' <summary>
''' Checks that saving the port chosen in Ports shows a BİLGİ box, writes it to Options and sets
''' Form1's SerialPort1, that reopening the form selects it again, and that saving with nothing
''' selected keeps that port.
''' </summary>
Public Class PortsTestleri

    Public Sub New()
        Hazirla()
    End Sub

    <Fact>
    Public Sub KaydedilenPortSeriPortaVerilirVeYenidenSecilir()
        Forms.Ports.Show()
        Dim Port = Forms.Ports.ListBox1.Items(Forms.Ports.ListBox1.Items.Count - 1)
        Forms.Ports.ListBox1.SelectedItem = Port
        Assert.Equal("BİLGİ", Mesaj(Forms.Ports.Button1))
        Assert.Equal(Port, Sorgu("Select PortName From Options"))
        Assert.Equal(Port, Forms.Form1.SerialPort1.PortName)
        Forms.Ports.Close()
        Forms.Ports.Show()
        Assert.Equal(Port, Forms.Ports.ListBox1.SelectedItem)
        Forms.Ports.ListBox1.ClearSelected()
        Assert.Equal("BİLGİ", Mesaj(Forms.Ports.Button1))
        Assert.Equal(Port, Forms.Form1.SerialPort1.PortName)
    End Sub
End Class
