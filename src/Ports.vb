' Lets the user choose the serial port for the application. On load, the list box is filled with
' the machine's port names and the port saved in the Options table is preselected. Button1 writes
' the selection back to that table and points Form1's SerialPort1 at it.
Imports System.Data.OleDb
Public Class Ports

    Public DilSec As Integer = 1
    Dim KartReader As String = ""
    Dim boutrate As Integer
    Public BoutrateChange As Boolean = False

    Private Sub Ports_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        ListBox1.Items.Clear()

        Dim PortName = IO.Ports.SerialPort.GetPortNames

        Dim i As Integer

        For i = 0 To PortName.Length - 1

            ListBox1.Items.Add(PortName(i))
        Next


        Dim Yol As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Application.StartupPath & "\Database\GSMUSB.mdb"

        Dim Baglan As New OleDbConnection(Yol)
        Dim komut As New OleDbCommand("Select * From Options", Baglan)
        Dim kayit As OleDbDataReader
        Dim Port As String

        Try
            Baglan.Open()

            kayit = komut.ExecuteReader

            ' Every row is read, so when there are several rows the second column of the last one
            ' is what gets preselected.
            While kayit.Read

                Port = kayit(1).ToString


            End While
        Catch ex As Exception

        Finally
            Baglan.Close()

        End Try

        ListBox1.SelectedItem = Port

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim yol As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Application.StartupPath & "\Database\GSMUSB.mdb"
        Dim Baglanti As New OleDbConnection(yol)

        ' With no WHERE clause, the chosen port name is written to every row of Options.
        Dim SorguMetni As String = "Update Options Set PortName=?"


        Dim komut As New OleDbCommand(SorguMetni, Baglanti)
        komut.Parameters.AddWithValue("?", Convert.ToString(ListBox1.SelectedItem))
        Try
            Baglanti.Open()
            komut.ExecuteNonQuery()

            MessageBox.Show("Kayıt İşlemi Tamamlandı", "BİLGİ", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show("Meydana Gelen Bir Hatadan Dolayı Kayıt Yapılamadı", "HATA", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Baglanti.Close()
        End Try

        ' With nothing selected the serial port is left as it is.
        If ListBox1.SelectedItem Is Nothing Then Exit Sub

        ' SerialPort does not allow PortName to change while the port is open, so it is closed
        ' first, and nothing here reopens it.
        If Form1.SerialPort1.IsOpen = True Then
            Form1.SerialPort1.Close()
        End If

        Form1.SerialPort1.PortName = ListBox1.SelectedItem


    End Sub
End Class
