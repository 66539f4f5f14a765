Imports System.IO

Public Class UceniTesty

    <Fact>
    Sub KrokovaniNepresahneKrajeAUkazeKonec()
        Dim uceni = OtevriUceni(0)
        Klik(uceni.ButtonZpet)
        ' Lesson 0 opens on its first card, so stepping back from "dog" leaves it in place instead
        ' of wrapping round.
        Assert.Equal("dog", uceni.LabelOtazka.Text)
        Klik(uceni.ButtonVpred)
        Assert.Equal("cat", uceni.LabelOtazka.Text)
        ' Jumping to the last card, here "horse", is what makes the end label show, and the next
        ' step back to "cat" hides it again.
        Klik(uceni.ButtonPosledni)
        Assert.Equal("horse", uceni.LabelOtazka.Text)
        Assert.True(uceni.LabelKonec.Visible)
        ' Stepping forward past the last card leaves "horse" in place instead of wrapping round to
        ' the first card.
        Klik(uceni.ButtonVpred)
        Assert.Equal("horse", uceni.LabelOtazka.Text)
        Klik(uceni.ButtonZpet)
        Assert.Equal("cat", uceni.LabelOtazka.Text)
        Assert.False(uceni.LabelKonec.Visible)
        Klik(uceni.ButtonPrvni)
        Assert.Equal("dog", uceni.LabelOtazka.Text)
        ' After the jump to the first card, the answer label must also be refreshed with that
        ' card's answer.
        Assert.Equal("pes", uceni.LabelOdpoved.Text)
        uceni.Dispose()
    End Sub

    <Fact>
    Sub TextySeSkryvajiAPismoMeniKliknutim()
        Dim uceni = OtevriUceni(0)
        ' Each check box click hides or shows its label, and the labels are checked one at a time
        ' so a hidden answer does not hide the question.
        Klik(uceni.CheckBoxOtazkaText)
        Assert.False(uceni.LabelOtazka.Visible)
        Klik(uceni.CheckBoxOdpovedText)
        Assert.False(uceni.LabelOdpoved.Visible)
        Klik(uceni.CheckBoxOtazkaText)
        Assert.True(uceni.LabelOtazka.Visible)

        ' These counters are not members of the form, so values left by an earlier test would
        ' change what the clicks below do; they are reset first.
        kliknutiOtazka = 0 : kurzivaOtazka = False
        ' Two left clicks on the question label are expected to leave the answer at size 24 and
        ' the question in italics.
        Mys(uceni.LabelOtazka, MouseButtons.Left)
        Mys(uceni.LabelOtazka, MouseButtons.Left)
        Assert.Equal(24, uceni.LabelOdpoved.Font.Size)
        Assert.True(uceni.LabelOtazka.Font.Italic)
        ' Two right clicks then undo the italics on the answer and leave the question at size 24.
        Mys(uceni.LabelOtazka, MouseButtons.Right)
        Mys(uceni.LabelOtazka, MouseButtons.Right)
        Assert.False(uceni.LabelOdpoved.Font.Italic)
        Assert.Equal(24, uceni.LabelOtazka.Font.Size)
        uceni.Dispose()
    End Sub

    <Fact>
    Sub PrehraniOpakujeOtazkuAOdpovedSMezerou()
        Dim uceni = OtevriUceni(0)
        ' Each expected timer interval is the sound file's length divided by 16 plus 1000; a
        ' 16000-byte file, for example, gives 2000.
        Dim otazka As Integer = CInt(FileLen(appPath & "/lekce/001/a0011.tbr") / 16 + 1000)
        Dim odpoved As Integer = CInt(FileLen(appPath & "/lekce/001/c0011.tbr") / 16 + 1000)
        Klik(uceni.ComboBoxOtazka)
        Klik(uceni.CheckBoxOtazkaZvuk)
        ' Slider position 3 reads as 1.5 s, so each step is 0.5 s, and the same 1500 ms is added
        ' to the question's interval on the second tick.
        uceni.TrackBarMeziSlovicky.Value = 3
        Udalost(uceni.TrackBarMeziSlovicky, "OnScroll")
        Assert.Equal(1.5 & " s", uceni.LabelMeziSlovicky.Text)
        Assert.False(uceni.ComboBoxOtazka.Enabled)

        ' A muted question keeps its repeats and its timing.
        Klik(uceni.ButtonPrehrat)
        Assert.True(uceni.TimerPrehrat.Enabled)
        ' The first tick sets the interval for the question, the second for the question plus the
        ' gap, and the third for the answer, after which the timer stops.
        Tik(uceni.TimerPrehrat)
        Assert.Equal(otazka, uceni.TimerPrehrat.Interval)
        Tik(uceni.TimerPrehrat)
        Assert.Equal(otazka + 1500, uceni.TimerPrehrat.Interval)
        Tik(uceni.TimerPrehrat)
        Assert.Equal(odpoved, uceni.TimerPrehrat.Interval)
        Assert.False(uceni.TimerPrehrat.Enabled)
        ' The private field is read through the test helper, because the form does not expose it.
        Assert.Equal(0, Pole(uceni, "reklOdpoved"))
        uceni.Dispose()
    End Sub

    <Fact>
    Sub AutomatickeUceniDojdeNaKonecADruhymKliknutimSeZastavi()
        Dim uceni = OtevriUceni(2)
        Klik(uceni.ButtonSpustit)
        Assert.False(uceni.ButtonPrehrat.Enabled)
        ' While the automatic run is going the play button stays disabled, and a second click on
        ' the start button stops the timer and enables it again.
        Tik(uceni.TimerPorad)
        Klik(uceni.ButtonSpustit)
        Assert.False(uceni.TimerPorad.Enabled)
        Assert.True(uceni.ButtonPrehrat.Enabled)

        Klik(uceni.ButtonSpustit)
        ' The loop is capped at ten ticks, so a timer that never stops fails the assertions
        ' instead of hanging the test.
        For i = 1 To 10
            If Not uceni.TimerPorad.Enabled Then Exit For
            Tik(uceni.TimerPorad)
        Next
        Assert.False(uceni.TimerPorad.Enabled)
        Assert.True(uceni.LabelKonec.Visible)
        Assert.Equal("two", uceni.LabelOtazka.Text)
        uceni.Dispose()
    End Sub

    <Fact>
    Sub NahravkaSeUloziAPrehraje()
        Dim uceni = OtevriUceni(0)
        ' The first click starts recording and its timer, and the second click stops it and writes
        ' the file to the fixed path.
        Klik(uceni.ButtonRec)
        Assert.True(uceni.TimerUkoncit.Enabled)
        Klik(uceni.ButtonRec)
        Assert.False(uceni.TimerUkoncit.Enabled)
        Assert.True(File.Exists("C:\sound.wav"))

        Klik(uceni.ButtonRecPlay)
        Assert.True(uceni.TimerNahrano.Enabled)
        ' The playback interval is 1000 plus the recording's length divided by 11, so a 22000-byte
        ' file gives 3000.
        Assert.Equal(CInt(1000 + FileLen("C:\sound.wav") / 11), uceni.TimerNahrano.Interval)
        uceni.Dispose()
    End Sub

    <Fact>
    Sub MenuUloziNevideneAPokracovaniOtevreJenJe()
        Dim menu = OtevriMenu()
        menu.CheckedListBoxLekce.SetItemChecked(0, True)
        menu.CheckBoxZamichat.Checked = True
        Klik(menu.ButtonUcit)
        Dim uceni = Formular(Of FormUceni)()
        Dim videno As String = uceni.LabelOtazka.Text
        Klik(uceni.ButtonMenu)
        Assert.True(menu.Visible)

        ' With shuffling on, the first card is not known in advance, so the expected save rows are
        ' the IDs of the other two words, sorted.
        Dim nevidene = {"dog", "cat", "horse"}.Where(Function(slovo) slovo <> videno)
        Assert.Equal(nevidene.Select(Function(slovo) Dotaz("SELECT ID FROM slovicka WHERE ang = '" & slovo & "'")(0)).OrderBy(Function(id) id), Dotaz("SELECT id FROM save ORDER BY id"))

        Klik(menu.ButtonPokracovat)
        Dim dalsi = Formular(Of FormUceni)()
        Dim otazky As New List(Of String) From {dalsi.LabelOtazka.Text}
        ' Only two words were saved, so the first and last cards of the resumed run must be
        ' exactly those two, in either order.
        Klik(dalsi.ButtonPosledni)
        otazky.Add(dalsi.LabelOtazka.Text)
        Assert.Equal(nevidene.OrderBy(Function(slovo) slovo), otazky.OrderBy(Function(slovo) slovo))
        dalsi.Dispose()
        uceni.Dispose()
    End Sub

    <Fact>
    Sub BezSlovicekSeUkazeZpravaAVratiMenu()
        Dim menu = OtevriMenu()
        ' The save table of the sample is empty.
        Assert.Equal(1, ZavriZpravy(Sub() Klik(menu.ButtonPokracovat)))
        ' The menu shown afterwards is a different instance from the one that was clicked.
        Assert.Contains(Application.OpenForms.OfType(Of FormMenu)(), Function(f) f IsNot menu AndAlso f.Visible)
        Assert.Empty(Application.OpenForms.OfType(Of FormUceni)().Where(Function(f) f.Visible))
    End Sub

    <Fact>
    Sub KonecUkonciProgram()
        Dim uceni = OtevriUceni(0)
        Dim menu = Formular(Of FormMenu)()
        Dim duvod As CloseReason = CloseReason.None
        ' The hidden menu refuses, which stops the end short of the test run's own message loop.
        AddHandler menu.FormClosing, Sub(odesilatel, e)
                                         duvod = e.CloseReason
                                         e.Cancel = True
                                     End Sub
        Klik(uceni.ButtonKonec)
        Assert.True(uceni.IsDisposed)
        Assert.Equal(CloseReason.ApplicationExitCall, duvod)
    End Sub

    <Fact>
    Sub SlovnikANapovedaZUceni()
        Dim uceni = OtevriUceni(0)
        Klik(uceni.ButtonSlovnik)
        Assert.True(Formular(Of FormSlovnik)().Visible)
        Formular(Of FormSlovnik)().Close()
        ' No assertion follows, so these help clicks pass as long as they raise no exception.
        Klik(uceni.ButtonHelp)
        Klik(Formular(Of FormMenu)().ButtonHelp)
        uceni.Dispose()
    End Sub

End Class
