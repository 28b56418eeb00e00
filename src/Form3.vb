' Saves a new contact made of a name and a phone number. Button1_Click checks the two text boxes
' in order, rejecting an empty name, an empty phone, or a phone that Form1.GetNumeric does not
' accept. It then mirrors the entry into Form1's grid and inserts it into the Kisiler table of the
' Jet database under the startup folder. The text boxes are emptied on load and after a successful
' insert, and kept after a failure.
Imports System.Data.OleDb
Public Class Form3

    Private Sub txttel_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txttel.TextChanged

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' This count is taken before the new row is added, so it equals the index that row gets.
        ' With 3 rows, the new row sits at index 3, which both the cell writes and the removal on
        ' failure use.
        Dim Kayitsayisi As Integer = Form1.DataGridView1.Rows.Count

        If txtname.Text = "" Then
            MessageBox.Show("İsim Soyisim kısmı Boş Geçilemez '", "UYARI", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        ElseIf txttel.Text = "" Then
            MessageBox.Show("Telefon numarası kısmı Boş Geçilemez '", "UYARI", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        ElseIf Form1.GetNumeric(txttel.Text) = False Then
            MessageBox.Show("Telefon Numarası Kısmına Sadece Numerik Değer Girebilirsiniz '", "UYARI", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Else
            ' The grid row is added before the insert and removed again if the insert fails.
            Form1.DataGridView1.Rows.Add()
            Form1.DataGridView1.Rows(Kayitsayisi).Cells(0).Value = txtname.Text
            Form1.DataGridView1.Rows(Kayitsayisi).Cells(1).Value = txttel.Text

            Dim YOL As String = Application.StartupPath & "\Database\GSMUSB.mdb"
            Dim baglanti As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source='" & YOL & "'")
            ' OLE DB placeholders are positional, so the parameters must be added in the column
            ' order NameSurname, then Tel.
            Dim komut As New OleDbCommand("Insert Into Kisiler(NameSurname,Tel) values (?,?)", baglanti)
            komut.Parameters.AddWithValue("?", txtname.Text)
            komut.Parameters.AddWithValue("?", txttel.Text)

            Try
                baglanti.Open()
                komut.ExecuteNonQuery()
            Catch ex As Exception
                Form1.DataGridView1.Rows.RemoveAt(Kayitsayisi)
                MessageBox.Show("Meydana Gelen Bir Hatadan Dolayı Kayıt Yapılamadı", "HATA", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            Finally
                ' This block runs on success and also on the failed path before Exit Sub returns,
                ' so the connection and command are released either way.
                baglanti.Close()
                baglanti.Dispose()
                komut.Dispose()
            End Try
            txtname.Text = ""
            txttel.Text = ""
        End If

    End Sub

    Private Sub Form3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtname.Text = ""
        txttel.Text = ""
    End Sub
End Class
