''' <summary>
''' Tests FormSlovnik on fresh sample data, opened from the menu's button. The tests cover its
''' sorted word list, the search box, the error path when the database file is gone, and that added
''' or edited rows reach the database. Saved rows are checked by reading the file back over a
''' separate Odbc connection.
''' </summary>
Public Class SlovnikTesty

    Private Function OtevriSlovnik() As FormSlovnik
        Dim menu = OtevriMenu()
        Klik(menu.ButtonSlovnik)
        Return Formular(Of FormSlovnik)()
    End Function

    Private Function Radky(ByVal slovnik As FormSlovnik, ByVal sloupec As String) As String()
        ' The grid is bound to a DataView, so the rows come in the view's sort and filter order.
        Dim pohled As DataView = slovnik.DataGrid.DataSource
        Return pohled.Cast(Of DataRowView).Select(Function(r) r(sloupec).ToString()).ToArray()
    End Function

    <Fact>
    Sub SeznamJeRazenyBezBlankAVeZvolenemJazyce()
        Dim slovnik = OtevriSlovnik()
        Assert.Equal({"blue", "book", "cat", "dog", "green", "horse", "one", "red", "two"}, Radky(slovnik, "ang"))
        Assert.Equal("kočka", Radky(slovnik, "ces")(2))
        slovnik.Dispose()

        ' The new form is created after these settings change, so it picks up the Slovak column.
        jazyk = "svk" : zobrazJazyk = "Slovenčina"
        slovnik = New FormSlovnik
        slovnik.Show()
        Assert.Equal("mačka", Radky(slovnik, "svk")(2))
        slovnik.Dispose()
    End Sub

    <Fact>
    Sub HledaniNajdeCastKterehokoliSloupce()
        Dim slovnik = OtevriSlovnik()
        ' "d" is in dog and red, and in modrá, jedna and dva.
        Assert.Equal(1, ZavriZpravy(Sub() Klik(slovnik.ButtonHledej), "d"))
        Assert.Equal({"blue", "dog", "one", "red", "two"}, Radky(slovnik, "ang"))
        ' Wildcards and brackets are looked for as the characters typed.
        ZavriZpravy(Sub() Klik(slovnik.ButtonHledej), "d*[")
        Assert.Empty(Radky(slovnik, "ang"))
        slovnik.Dispose()
    End Sub

    <Fact>
    Sub ChybuDatabazeUkazeASlovnikNeotevre()
        Dim menu = OtevriMenu()
        IO.File.Delete(appPath & "/DoUcha.mdb")
        Assert.Equal(1, ZavriZpravy(Sub() Klik(menu.ButtonSlovnik)))
        Dim slovnik = Formular(Of FormSlovnik)()
        Assert.True(slovnik.IsDisposed)
        ' Mono lists a form disposed while it loads as open again. Disposing it once more takes it
        ' off the list, so that a later Application.Exit does not close it on the missing table.
        slovnik.Dispose()
        menu.Dispose()
    End Sub

    <Fact>
    Sub PridaneAUpraveneSlovickoSeZapiseDoDatabaze()
        Dim slovnik = OtevriSlovnik()
        Klik(slovnik.ButtonPridej)
        Dim pohled As DataView = slovnik.DataGrid.DataSource
        Assert.Equal("book", pohled(0)("ang"))
        ' Editing a row through the view and ending the edit marks that row as changed in the
        ' underlying table.
        pohled(0)("ces") = "knížka"
        pohled(0).EndEdit()
        Dim novy = pohled.AddNew()
        novy("ang") = "tree"
        novy("ces") = "strom"
        novy.EndEdit()

        ' Clicking ButtonVse is expected to save the pending edit and the new row. Both are then
        ' read straight from the file, and the new word must also appear in the list.
        Klik(slovnik.ButtonVse)
        Assert.Equal({"knížka"}, Dotaz("SELECT ces FROM slovicka WHERE ang = 'book'"))
        Assert.Equal({"strom"}, Dotaz("SELECT ces FROM slovicka WHERE ang = 'tree'"))
        Assert.Contains("tree", Radky(slovnik, "ang"))
        slovnik.Dispose()
    End Sub

    <Fact>
    Sub ZavreniZapiseNeulozeneZmeny()
        Dim slovnik = OtevriSlovnik()
        Klik(slovnik.ButtonPridej)
        Dim pohled As DataView = slovnik.DataGrid.DataSource
        pohled(0)("svk") = "knižka"
        pohled(0).EndEdit()
        ' Closing without any save click must still write the edit, which Dotaz then reads from
        ' the file.
        slovnik.Close()
        Assert.Equal({"knižka"}, Dotaz("SELECT svk FROM slovicka WHERE ang = 'book'"))
    End Sub

End Class
