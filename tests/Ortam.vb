Imports Mono.Data.Sqlite

' What the tests share: the database behind the forms, and the closing of their message boxes.
Module Ortam

    ' Under dotnet test Application.StartupPath is the test host's folder, so the forms open
    ' Database\GSMUSB.mdb there.
    ReadOnly Property Veritabani As String = IO.Path.Combine(Application.StartupPath, "Database", "GSMUSB.mdb")

    ' Lays the schema that the build copies beside the tests where the forms look for it, and
    ' removes the database so that it is made anew from it.
    Sub Hazirla()
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(Veritabani))
        IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Database", "GSMUSB.sql"), IO.Path.ChangeExtension(Veritabani, ".sql"), True)
        IO.File.Delete(Veritabani)
    End Sub

    ' The first column of the first row that the query returns from the forms' database.
    Function Sorgu(ByVal Metin As String) As Object
        Using Baglanti As New SqliteConnection("Data Source=" & Veritabani)
            Baglanti.Open()
            Using Komut As New SqliteCommand(Metin, Baglanti)
                Return Komut.ExecuteScalar()
            End Using
        End Using
    End Function

    ' Clicks the button, closes the message box that the click opens and returns its caption
    ' (Nothing when none opens).
    Function Mesaj(ByVal Dugme As Button) As String
        Dim Baslik As String = Nothing
        Using Saat As New Timer With {.Interval = 50}
            AddHandler Saat.Tick, Sub()
                                      Dim Kutu = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Modal)
                                      If Kutu IsNot Nothing Then Baslik = Kutu.Text : Kutu.Close()
                                  End Sub
            Saat.Start()
            Dugme.PerformClick()
        End Using
        Return Baslik
    End Function
End Module
