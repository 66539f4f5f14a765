Imports System.IO

''' <summary>
''' Drives FormMenu as a user would, starting each menu on a fresh copy of the sample data. It
''' checks that choosing a language writes the shared settings in Spolecne and relabels the lessons,
''' and that the learn and burn buttons open FormUceni or write a lesson track. The settings the
''' menu writes are read back from the module after each click.
''' </summary>
Public Class MenuTesty

    <Fact>
    Sub ProgramZacinaMenuSLekcemiVeZvolenemJazyce()
        ' The program must start from FormMenu, which has to be the class that declares the
        ' assembly's entry point.
        Assert.Equal(GetType(FormMenu), GetType(FormMenu).Assembly.EntryPoint.DeclaringType)
        Dim menu = OtevriMenu()
        Assert.Equal({"001 Zvířata", "002 Barvy", "003 Čísla"}, menu.CheckedListBoxLekce.Items.Cast(Of String)())

        menu.ComboBoxJazyk.SelectedIndex = 1
        Assert.Equal("svk", jazyk)
        Assert.Equal("zvuksvk", zvJazyk)
        Assert.Equal("Slovenčina", zobrazJazyk)
        Assert.Equal("001 Zvieratá", menu.CheckedListBoxLekce.Items(0))
        menu.ComboBoxJazyk.SelectedIndex = 2
        Assert.Equal("002 Kolory", menu.CheckedListBoxLekce.Items(1))
        menu.Dispose()
    End Sub

    <Fact>
    Sub UceniZMenuUkazePrvniDvojiciVeZvolenemSmeru()
        For Each cizi In {True, False}
            Dim menu = OtevriMenu()
            menu.CheckedListBoxLekce.SetItemChecked(1, True)
            menu.RadioButtonCesAng.Checked = Not cizi
            Klik(menu.ButtonUcit)

            Dim uceni = Formular(Of FormUceni)()
            Assert.False(menu.Visible)
            ' vybralLekce is a VB Collection, so its first item has index 1.
            Assert.Equal("002", vybralLekce(1))
            Assert.Equal(If(cizi, "red", "červená"), uceni.LabelOtazka.Text)
            Assert.Equal(If(cizi, "červená", "red"), uceni.LabelOdpoved.Text)
            uceni.Dispose()
            menu.Dispose()
        Next
    End Sub

    <Fact>
    Sub ZamichaneUceniObsahujeKazdeSlovickoJednou()
        Dim menu = OtevriMenu()
        menu.CheckedListBoxLekce.SetItemChecked(0, True)
        menu.CheckBoxZamichat.Checked = True
        Klik(menu.ButtonUcit)

        Dim uceni = Formular(Of FormUceni)()
        Dim videl As New List(Of String)
        ' Lesson 001 holds three words, so three steps forward see each word once only if the
        ' shuffle neither repeats nor drops any.
        For i = 1 To 3
            videl.Add(uceni.LabelOtazka.Text)
            Klik(uceni.ButtonVpred)
        Next
        videl.Sort()
        Assert.Equal({"cat", "dog", "horse"}, videl)
        uceni.Dispose()
        menu.Dispose()
    End Sub

    <Fact>
    Sub VypaleniZMenuVytvoriStopuLekce()
        Dim menu = OtevriMenu()
        Dim cil As String = Path.Combine(appPath, "cd")
        Directory.CreateDirectory(cil)
        menu.CheckedListBoxLekce.SetItemChecked(2, True)
        menu.TextBoxCil.Text = cil

        ' Exactly one message box opens while burning, and ZavriZpravy closes it so that the click
        ' returns.
        Assert.Equal(1, ZavriZpravy(Sub() Klik(menu.ButtonVypalit)))
        Assert.True(File.Exists(Path.Combine(cil, "003 Čísla.wav")))
        ' A full progress bar shows that every step of the burn ran.
        Assert.Equal(menu.ProgressBarVypal.Maximum, menu.ProgressBarVypal.Value)
        menu.Dispose()
    End Sub

End Class
