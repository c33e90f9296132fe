Imports System.IO
Imports Mono.Data.Sqlite

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test runs in a new temporary folder holding a fresh data/bellavex.mdb made from data/schema.sql,
''' since the dialogs open the database relative to the working directory.
''' </summary>
Public Class DialogTests
    Implements IDisposable

    ''' <summary>
    ''' The folder name is random, so each test instance gets its own directory. The tests also
    ''' share the process-wide current directory, which is why the assembly attribute turns off
    ''' parallel runs.
    ''' </summary>
    Private ReadOnly folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    ''' <summary>
    ''' This is captured when the instance is built, before the constructor moves the working
    ''' directory, so Dispose can put it back.
    ''' </summary>
    Private ReadOnly home As String = Environment.CurrentDirectory

    Public Sub New()
        Directory.CreateDirectory(Path.Combine(folder, "data"))
        ' Changing the working directory makes the relative Data Source below, and the one the
        ' dialogs open, resolve inside the new folder.
        Environment.CurrentDirectory = folder
        ' schema.sql is read from the test assembly's folder because the working directory has
        ' just moved.
        Dim schema As String = File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "schema.sql"))
        ' Without FailIfMissing, SQLite creates the file on open. That is how the database exists
        ' before any dialog's connection requires it.
        Using conn As New SqliteConnection("Data Source=data/bellavex.mdb")
            conn.Open()
            ' The whole schema script runs as one command.
            Call New SqliteCommand(schema, conn).ExecuteNonQuery()
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The working directory is restored first, so later tests and the deletion do not run
        ' inside the folder being removed.
        Environment.CurrentDirectory = home
        Directory.Delete(folder, True)
    End Sub

    <Fact>
    Public Sub AboutUsShowsWithItsIconAndPicture()
        Using about As New aboutus(), plain As New Form()
            about.Show()
            Assert.True(about.Visible)
            ' A plain Form carries the stock icon, so a different instance shows that the dialog
            ' sets its own.
            Assert.NotSame(plain.Icon, about.Icon)
            Assert.Equal(New Drawing.Size(640, 286), about.BackgroundImage.Size)
        End Using
    End Sub

    <Theory>
    <InlineData(GetType(addcountry), "txtNewcountry", "btnNewcountry", "SELECT Country FROM tblCountries")>
    <InlineData(GetType(addgenere), "txtNewGenere", "btnNewGenere", "SELECT Genere FROM tblGenere")>
    <InlineData(GetType(addfavorites), "txtNewfavorite", "btnNewfavorite", "SELECT Favorites FROM tblfavorites")>
    Public Sub AddDialogStoresTheNameOnlyOnYes(ByVal dialog As Type, ByVal textBox As String, ByVal button As String, ByVal query As String)
        ' With No, the dialog shows one message box and stores nothing in the fresh, empty table.
        Assert.Equal(1, Answer(dialog, textBox, button, "Dropped", DialogResult.No))
        Assert.Empty(Rows(query))
        ' With Yes, it shows two message boxes, and the table then holds exactly the typed name.
        Assert.Equal(2, Answer(dialog, textBox, button, "Kept", DialogResult.Yes))
        Assert.Equal({"Kept"}, Rows(query))
    End Sub

    <Theory>
    <InlineData(GetType(addcountry), "btnNewcountry")>
    <InlineData(GetType(addgenere), "btnNewGenere")>
    <InlineData(GetType(addfavorites), "btnNewfavorite")>
    Public Sub AddButtonTurnsRedUnderTheMouse(ByVal dialog As Type, ByVal button As String)
        Using form As Form = Activator.CreateInstance(dialog)
            Dim target As Control = form.Controls(button)
            ' OnMouseEnter and OnMouseLeave are protected, so they are found by reflection with
            ' NonPublic and Instance flags and invoked as if the mouse moved.
            Dim raise = Sub(name As String) GetType(Control).GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(target, {EventArgs.Empty})
            raise("OnMouseEnter")
            Assert.Equal(Drawing.Color.Red, target.BackColor)
            raise("OnMouseLeave")
            Assert.Equal(Drawing.Color.LightSeaGreen, target.BackColor)
        End Using
    End Sub

    ''' <summary>
    ''' Types the name, clicks the button and answers every message box with the given answer;
    ''' checks that the dialog closed and returns how many message boxes it showed.
    ''' </summary>
    Private Function Answer(ByVal dialog As Type, ByVal textBox As String, ByVal button As String, ByVal name As String, ByVal reply As DialogResult) As Integer
        Dim form As Form = Activator.CreateInstance(dialog)
        Dim boxes As New List(Of Form)
        form.Show()
        form.Controls(textBox).Text = name
        ' The Windows Forms timer ticks on the UI thread inside each message box's modal loop, so
        ' the handler can answer boxes while PerformClick is still blocked.
        Using timer As New Timer() With {.Interval = 50}
            AddHandler timer.Tick, Sub()
                                       ' OpenForms is copied first because setting DialogResult on
                                       ' a modal box closes it and changes the collection.
                                       For Each box As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                                           If box IsNot form Then
                                               ' A box may still be open on the next tick, so it is
                                               ' counted only once.
                                               If Not boxes.Contains(box) Then boxes.Add(box)
                                               box.DialogResult = reply
                                           End If
                                       Next
                                   End Sub
            timer.Start()
            ' PerformClick returns only after the click handler and every box it opened have
            ' finished.
            CType(form.Controls(button), Button).PerformClick()
        End Using
        Assert.True(form.IsDisposed)
        Return boxes.Count
    End Function

    Private Function Rows(ByVal query As String) As String()
        Dim found As New List(Of String)
        ' The same relative path is opened, so the rows read are the ones the dialog wrote in this
        ' test's folder.
        Using conn As New SqliteConnection("Data Source=data/bellavex.mdb")
            conn.Open()
            Using reader = New SqliteCommand(query, conn).ExecuteReader()
                While reader.Read()
                    found.Add(reader.GetString(0))
                End While
            End Using
        End Using
        Return found.ToArray()
    End Function

End Class
