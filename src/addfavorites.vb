' Asks the user to confirm, then inserts the typed text as one new row of the favorites table in
' the local Access database and closes the form; the button shows red while hovered.
Imports System.Data.OleDb

Public Class addfavorites

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub btnNewfavorite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewfavorite.Click
        Dim conn As OleDbConnection
        Dim add As OleDbCommand
        Dim addSQL As String
        Dim result As Integer
        ' The Data Source path is relative, so it is resolved against the current directory at run
        ' time.
        conn = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=./data/bellavex.mdb")
        addSQL = "INSERT INTO tblfavorites (Favorites)VALUES(?)"

        result = MsgBox("Add this Favorite?", vbYesNo Or vbExclamation)
        Try
            If result = vbYes Then
                conn.Open()
                add = New OleDbCommand(addSQL, conn)
                ' OleDb binds ? by position rather than by name, so this one value fills the
                ' Favorites column exactly as typed.
                add.Parameters.AddWithValue("?", txtNewfavorite.Text)
                add.ExecuteNonQuery()
                MsgBox("Favorite Added")
            Else
            End If
        Finally
            conn.Close()
        End Try
        ' This is reached after either answer, but an exception from the insert skips it and
        ' leaves the form open.
        Me.Close()
    End Sub

    Private Sub btnNewfavorite_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNewfavorite.MouseEnter
        btnNewfavorite.BackColor = System.Drawing.Color.Red
    End Sub
    Private Sub btnNewfavorite_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNewfavorite.MouseLeave
        btnNewfavorite.BackColor = System.Drawing.Color.LightSeaGreen
    End Sub

End Class
