' Asks the user to confirm, then inserts the typed text as one new row of the countries table in
' the local Access database and closes the form; the button turns red while the mouse is over it.
Imports System.Data.OleDb

Public Class addcountry

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub btnNewcountry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewcountry.Click
        Dim conn As OleDbConnection
        Dim add As OleDbCommand
        Dim addSQL As String
        Dim result As Integer
        ' The Data Source path is relative, so it is resolved against the current directory at run
        ' time.
        conn = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=./data/bellavex.mdb")
        addSQL = "INSERT INTO tblCountries (Country)VALUES(?)"

        result = MsgBox("Add this Country?", vbYesNo Or vbExclamation)
        Try
            If result = vbYes Then
                conn.Open()
                add = New OleDbCommand(addSQL, conn)
                ' OleDb fills ? placeholders by position, so this single value goes into the
                ' Country column exactly as typed.
                add.Parameters.AddWithValue("?", txtNewcountry.Text)
                add.ExecuteNonQuery()
                MsgBox("Country Added")
            Else
            End If
        Finally
            ' This runs for both answers and when the insert throws, so the connection never stays
            ' open.
            conn.Close()
        End Try
        Me.Close()
    End Sub

    Private Sub btnNewcountry_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNewcountry.MouseEnter
        btnNewcountry.BackColor = System.Drawing.Color.Red
    End Sub
    Private Sub btnNewcountry_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNewcountry.MouseLeave
        btnNewcountry.BackColor = System.Drawing.Color.LightSeaGreen
    End Sub

End Class
