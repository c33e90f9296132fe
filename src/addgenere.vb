' Asks the user to confirm, then inserts the typed text as one new row of the genere table in the
' local Access database and closes the form; the button shows red while hovered.
Imports System.Data.OleDb

Public Class addgenere

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub btnNewGenere_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewGenere.Click
        Dim conn As OleDbConnection
        Dim add As OleDbCommand
        Dim addSQL As String
        Dim result As Integer
        ' The Data Source path is relative, so it is resolved against the current directory at run
        ' time.
        conn = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=./data/bellavex.mdb")
        addSQL = "INSERT INTO tblGenere (Genere)VALUES(?)"

        result = MsgBox("Add this Genere?", vbYesNo Or vbExclamation)
        Try
            If result = vbYes Then
                conn.Open()
                add = New OleDbCommand(addSQL, conn)
                ' The single positional ? receives the text box value as typed, including an empty
                ' string.
                add.Parameters.AddWithValue("?", txtNewGenere.Text)
                add.ExecuteNonQuery()
                MsgBox("Genere Added")
            Else
            End If
        Finally
            ' This runs for both answers and when the insert throws, so the connection never stays
            ' open.
            conn.Close()
        End Try
        Me.Close()
    End Sub

    Private Sub btnNewGenere_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNewGenere.MouseEnter
        btnNewGenere.BackColor = System.Drawing.Color.Red
    End Sub
    Private Sub btnNewGenere_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNewGenere.MouseLeave
        btnNewGenere.BackColor = System.Drawing.Color.LightSeaGreen
    End Sub

End Class
