''' <summary>
''' Checks that the program's own start makes Form1 the main form, that its two buttons open Form3
''' and Ports, and that GetNumeric accepts only digit strings.
''' </summary>
Public Class Form1Testleri

    ' The program's own start, up to the main form that it would run.
    Private Class Baslangic
        Inherits GDUSB.My.MyApplication

        Function AnaForm() As Form
            ' The base class only fills MainForm from inside OnCreateMainForm, so the subclass
            ' calls it without ever running the application.
            OnCreateMainForm()
            Return MainForm
        End Function
    End Class

    <Fact>
    Public Sub ProgramForm1IleAcilirVeDugmeleriFormlariAcar()
        Dim Ana = New Baslangic().AnaForm()
        Assert.Same(Forms.Form1, Ana)
        Ana.Show()
        Forms.Form1.Button1.PerformClick()
        Assert.True(Forms.Form3.Visible)
        Forms.Form1.Button2.PerformClick()
        Assert.True(Forms.Ports.Visible)
    End Sub

    <Fact>
    Public Sub GetNumericYalnizcaRakamlariKabulEder()
        Assert.True(Forms.Form1.GetNumeric("05551234567"))
        For Each Metin In {"", "555 123", "+90555", "555a", "5,5"}
            ' The input doubles as the failure message, so a failing case names itself.
            Assert.False(Forms.Form1.GetNumeric(Metin), Metin)
        Next
    End Sub
End Class
