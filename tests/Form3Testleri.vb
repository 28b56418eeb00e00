''' <summary>
''' Drives Form3's Button1 against Form1's grid and the database: a valid name and number add a row
''' to both and clear the name box, missing or non-digit input gives a UYARI box and writes nothing,
''' and a failed save gives a HATA box while the grid and text stay as they were.
''' </summary>
Public Class Form3Testleri

    ''' <summary>
    ''' xUnit builds a new instance for each test, so each one starts with a fresh schema and no
    ''' database file.
    ''' </summary>
    Public Sub New()
        Hazirla()
        Forms.Form3.Show()
    End Sub

    <Fact>
    Public Sub KisiTabloyaVeVeritabaninaEklenir()
        Dim Satir = Forms.Form1.DataGridView1.Rows.Count
        Forms.Form3.txtname.Text = "Ali Veli"
        Forms.Form3.txttel.Text = "05551234567"
        Assert.Null(Mesaj(Forms.Form3.Button1))
        Assert.Equal("Ali Veli", Forms.Form1.DataGridView1.Rows(Satir).Cells(0).Value)
        Assert.Equal("05551234567", Forms.Form1.DataGridView1.Rows(Satir).Cells(1).Value)
        Assert.Equal("05551234567", Sorgu("Select Tel From Kisiler Where NameSurname = 'Ali Veli'"))
        Assert.Equal("", Forms.Form3.txtname.Text)
    End Sub

    <Fact>
    Public Sub EksikYaDaNumerikOlmayanBilgiReddedilir()
        Dim Satir = Forms.Form1.DataGridView1.Rows.Count
        For Each Bilgi In {({"", "555"}), ({"Ali Veli", ""}), ({"Ali Veli", "555a"})}
            Forms.Form3.txtname.Text = Bilgi(0)
            Forms.Form3.txttel.Text = Bilgi(1)
            Assert.Equal("UYARI", Mesaj(Forms.Form3.Button1))
        Next
        Assert.Equal(Satir, Forms.Form1.DataGridView1.Rows.Count)
        Assert.False(IO.File.Exists(Veritabani))
    End Sub

    <Fact>
    Public Sub KayitYapilamazsaHataGosterilirVeSatirEklenmez()
        ' With no schema beside the absent database, the connection cannot make it, so the save
        ' fails.
        IO.File.Delete(IO.Path.ChangeExtension(Veritabani, ".sql"))
        Dim Satir = Forms.Form1.DataGridView1.Rows.Count
        Forms.Form3.txtname.Text = "Ali Veli"
        Forms.Form3.txttel.Text = "05551234567"
        Assert.Equal("HATA", Mesaj(Forms.Form3.Button1))
        Assert.Equal(Satir, Forms.Form1.DataGridView1.Rows.Count)
        Assert.Equal("Ali Veli", Forms.Form3.txtname.Text)
    End Sub
End Class
