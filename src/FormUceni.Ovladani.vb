' Runs the study screen: a start/stop button drives TimerPorad, whose ticks show and play each
' vocabulary pair from the "slovicka" table in the order held in nahodnaRadaZaznamu, repeating
' question and answer the chosen number of times with pauses set by the track bars. The shared
' fields aktualniZaznam, idZvukuAN, idZvukuCES, adresar and the two velikostSouboru durations must
' be filled for the current record before a tick uses them, which ButtonSpustit_Click does on
' start and the tick does itself when it advances. Two recording handlers send MCI command strings
' to record, save and play back a wav file. Leaving to the menu stops every timer and playback and
' rewrites the "save" table with the ids of records not yet seen. The remaining handlers toggle
' sound for question and answer and swap button images for normal, hover and pressed states.
Imports System.Data.OleDb
Imports System.IO
Partial Public Class FormUceni
    Inherits System.Windows.Forms.Form


#Region "Spuštění učení"
    ''' <summary>
    ''' Toggles the session on bezi. Starting loads the current record's sound ids and lesson
    ''' folder, estimates both durations and starts the timer. Stopping halts playback, clears the
    ''' repeat counters and re-enables the recording buttons. aktualniZaznam is not reset, so
    ''' pressing start again resumes at the same record.
    ''' </summary>
    Private Sub ButtonSpustit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSpustit.Click
        ButtonSpustit.Focus()
        If Not (bezi) Then
            bezi = True

            ButtonRec.Enabled = False
            ButtonRecPlay.Enabled = False
            ButtonPrehrat.Enabled = False

            ' nahodnaRadaZaznamu holds 1-based row numbers, hence the "- 1" to reach the 0-based
            ' DataTable row. The question-side sound id always comes from "zvukang", and the other
            ' side comes from the column named in zvJazyk.
            idZvukuAN = SetZkouseni.Tables("slovicka").Rows(nahodnaRadaZaznamu(aktualniZaznam) - 1).Item("zvukang")
            idZvukuCES = SetZkouseni.Tables("slovicka").Rows(nahodnaRadaZaznamu(aktualniZaznam) - 1).Item(zvJazyk)
            adresar = SetZkouseni.Tables("slovicka").Rows(nahodnaRadaZaznamu(aktualniZaznam) - 1).Item("cislekce")

            ' poradiJazyk picks the direction. When it is True the "ang" text and idZvukuAN sound
            ' form the question and the other side forms the answer. When it is False the two
            ' sides swap.
            If (poradiJazyk) Then
                Try
                    Dim stringAN As String = SetZkouseni.Tables("slovicka").Rows(nahodnaRadaZaznamu(aktualniZaznam) - 1).Item("ang")
                    Dim stringCES As String = SetZkouseni.Tables("slovicka").Rows(nahodnaRadaZaznamu(aktualniZaznam) - 1).Item("ces")
                    ' If both sound files exist, each duration is the file length divided by 16: a
                    ' 32000-byte file gives 2000. Otherwise the duration comes from the text
                    ' length, so 10 characters give 10 * 0.082 * 1000 = 820. Any exception, such
                    ' as a cell that cannot be cast to String, sets both durations to 1000.
                    If (File.Exists(appPath + "\lekce\" + adresar + "\" + idZvukuAN + ".tbr") And File.Exists(appPath + "\lekce\" + adresar + "\" + idZvukuCES + ".tbr")) Then
                        velikostSouboruOtazka = FileLen(appPath + "\lekce\" + adresar + "\" + idZvukuAN + ".tbr") / 16
                        velikostSouboruOdpoved = FileLen(appPath + "\lekce\" + adresar + "\" + idZvukuCES + ".tbr") / 16
                    Else
                        velikostSouboruOtazka = (stringAN.Length * 0.082) * 1000
                        velikostSouboruOdpoved = (stringCES.Length * 0.082) * 1000
                    End If
                Catch ex As Exception
                    velikostSouboruOtazka = 1000
                    velikostSouboruOdpoved = 1000
                End Try

                ' A short first interval makes the first tick, which shows the question, arrive
                ' almost at once. Each tick then sets its own interval.
                TimerPorad.Interval = 200
                TimerPorad.Start()
                otazkaPorad = True
            Else
                Try
                    ' In this direction stringAN holds the "ces" text and stringCES holds the
                    ' "ang" text. The text-based fallback below therefore still assigns the
                    ' question length to velikostSouboruOtazka.
                    Dim stringAN As String = SetZkouseni.Tables("slovicka").Rows(nahodnaRadaZaznamu(aktualniZaznam) - 1).Item("ces")
                    Dim stringCES As String = SetZkouseni.Tables("slovicka").Rows(nahodnaRadaZaznamu(aktualniZaznam) - 1).Item("ang")
                    If (File.Exists(appPath + "\lekce\" + adresar + "\" + idZvukuAN + ".tbr") And File.Exists(appPath + "\lekce\" + adresar + "\" + idZvukuCES + ".tbr")) Then
                        ' The file-based sizes are swapped here so that the question duration is
                        ' measured on the idZvukuCES file, which is the one played first in this
                        ' direction.
                        velikostSouboruOtazka = FileLen(appPath + "\lekce\" + adresar + "\" + idZvukuCES + ".tbr") / 16
                        velikostSouboruOdpoved = FileLen(appPath + "\lekce\" + adresar + "\" + idZvukuAN + ".tbr") / 16
                    Else
                        velikostSouboruOtazka = (stringAN.Length * 0.082) * 1000
                        velikostSouboruOdpoved = (stringCES.Length * 0.082) * 1000
                    End If
                Catch ex As Exception
                    velikostSouboruOtazka = 1000
                    velikostSouboruOdpoved = 1000
                End Try

                TimerPorad.Interval = 200
                TimerPorad.Start()
                otazkaPorad = True
            End If
        Else
            ' The timer is stopped after the counters are cleared, so the next start begins with a
            ' fresh question phase, since the start branch sets otazkaPorad back to True.
            StopMP()
            bezi = False
            reklOtazku = 0
            reklOdpoved = 0
            TimerPorad.Stop()
            ButtonRec.Enabled = True
            ButtonRecPlay.Enabled = True
            ButtonPrehrat.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Each tick runs one step of a two-phase cycle chosen by otazkaPorad. A question tick shows
    ''' the texts and plays the question sound; an answer tick only plays the answer sound. Each
    ''' phase repeats until its counter reaches kolikOtazku or kolikOdpoved. After the last answer
    ''' the record advances or the session ends. Example: with velikostSouboruOtazka = 820,
    ''' kolikOtazku = 2 and meziSlovicky = 1.5, the first question tick waits 1820 ms and the second
    ''' waits 1820 + 1500 = 3320 ms before the answer phase.
    ''' </summary>
    Private Sub TimerPorad_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerPorad.Tick
        If (poradiJazyk) Then

            If (otazkaPorad) Then
                ' ukazPomalu receives both texts and the direction flag. It is called only in the
                ' question phase, so answer ticks change nothing on screen here.
                ukazPomalu(SetZkouseni.Tables("slovicka").Rows(nahodnaRadaZaznamu(aktualniZaznam) - 1).Item("ang"), SetZkouseni.Tables("slovicka").Rows(nahodnaRadaZaznamu(aktualniZaznam) - 1).Item("ces"), poradiJazyk)
                reklOtazku = reklOtazku + 1
                ' Muting skips only the Play call; the repeat is still counted and its full
                ' interval still waited.
                If Not (vypnoutOtazku) Then
                    Play(appPath + "\lekce\" + adresar + "\" + idZvukuAN + ".tbr")
                End If
                ' The wait is the estimated sound length plus one second. This value replaces
                ' whatever interval was set before, including the 200 ms start value.
                TimerPorad.Interval = velikostSouboruOtazka + 1000
                If (reklOtazku >= kolikOtazku) Then
                    reklOtazku = 0
                    otazkaPorad = False
                    ' The pause between question and answer is added only after the last question
                    ' repeat. meziSlovicky is in seconds, so 1.5 becomes 1500 ms.
                    TimerPorad.Interval = TimerPorad.Interval + (meziSlovicky * 1000)
                End If
            Else
                reklOdpoved = reklOdpoved + 1
                If Not (vypnoutOdpoved) Then
                    Play(appPath + "\lekce\" + adresar + "\" + idZvukuCES + ".tbr")
                End If
                TimerPorad.Interval = velikostSouboruOdpoved + 1000
                If (reklOdpoved >= kolikOdpoved) Then
                    reklOdpoved = 0
                    ' aktualniZaznam counts positions in nahodnaRadaZaznamu starting at 1.
                    ' Reaching pocetZaznamu ends the run: the timer stops and the end label
                    ' appears.
                    If (aktualniZaznam >= pocetZaznamu) Then
                        TimerPorad.Stop()
                        LabelKonec.Visible = True
                        ' Restores the normal start-button image, index 0 of ImageListSpust.
                        ButtonSpustit.Image = ImageListSpust.Images(0)
                    Else
                        aktualniZaznam = aktualniZaznam + 1
                        ' Stores the row number of the new position; ulozeniSave compares these
                        ' values with the entries of nahodnaRadaZaznamu.
                        videlZaznam.Add(nahodnaRadaZaznamu(aktualniZaznam))
                        ' This reloads the same fields that ButtonSpustit_Click fills, for the
                        ' newly reached record. Unlike the start handler, this block has no Try,
                        ' so there is no fallback to 1000 here.
                        idZvukuAN = SetZkouseni.Tables("slovicka").Rows(nahodnaRadaZaznamu(aktualniZaznam) - 1).Item("zvukang")
                        idZvukuCES = SetZkouseni.Tables("slovicka").Rows(nahodnaRadaZaznamu(aktualniZaznam) - 1).Item(zvJazyk)
                        adresar = SetZkouseni.Tables("slovicka").Rows(nahodnaRadaZaznamu(aktualniZaznam) - 1).Item("cislekce")
                        If (File.Exists(appPath + "\lekce\" + adresar + "\" + idZvukuAN + ".tbr") And File.Exists(appPath + "\lekce\" + adresar + "\" + idZvukuCES + ".tbr")) Then
                            velikostSouboruOtazka = FileLen(appPath + "\lekce\" + adresar + "\" + idZvukuAN + ".tbr") / 16
                            velikostSouboruOdpoved = FileLen(appPath + "\lekce\" + adresar + "\" + idZvukuCES + ".tbr") / 16
                        Else
                            ' The cell is late-bound, so .Length is resolved at run time on the
                            ' "ang" value.
                            velikostSouboruOtazka = ((SetZkouseni.Tables("slovicka").Rows(nahodnaRadaZaznamu(aktualniZaznam) - 1).Item("ang").Length * 0.082) * 1000)
                            velikostSouboruOdpoved = ((SetZkouseni.Tables("slovicka").Rows(nahodnaRadaZaznamu(aktualniZaznam) - 1).Item("ces").Length * 0.082) * 1000)
                        End If
                        ' The pause between pairs is added on top of the last answer's wait, so
                        ' meziDvojici = 2 turns an 1820 ms wait into 3820 ms.
                        TimerPorad.Interval = TimerPorad.Interval + (meziDvojici * 1000)
                        otazkaPorad = True
                    End If
                End If
            End If

        Else

            ' This is the reversed direction: the question plays the idZvukuCES file and the
            ' answer plays the idZvukuAN file. ukazPomalu still gets "ang" and "ces" in the same
            ' argument order, with poradiJazyk telling it the direction.
            If (otazkaPorad) Then
                ukazPomalu(SetZkouseni.Tables("slovicka").Rows(nahodnaRadaZaznamu(aktualniZaznam) - 1).Item("ang"), SetZkouseni.Tables("slovicka").Rows(nahodnaRadaZaznamu(aktualniZaznam) - 1).Item("ces"), poradiJazyk)
                reklOtazku = reklOtazku + 1
                If Not (vypnoutOtazku) Then
                    Play(appPath + "\lekce\" + adresar + "\" + idZvukuCES + ".tbr")
                End If
                TimerPorad.Interval = velikostSouboruOtazka + 1000
                If (reklOtazku >= kolikOtazku) Then
                    reklOtazku = 0
                    otazkaPorad = False
                    TimerPorad.Interval = TimerPorad.Interval + (meziSlovicky * 1000)
                End If
            Else
                reklOdpoved = reklOdpoved + 1
                If Not (vypnoutOdpoved) Then
                    Play(appPath + "\lekce\" + adresar + "\" + idZvukuAN + ".tbr")
                End If
                TimerPorad.Interval = velikostSouboruOdpoved + 1000
                If (reklOdpoved >= kolikOdpoved) Then
                    reklOdpoved = 0
                    If (aktualniZaznam >= pocetZaznamu) Then
                        TimerPorad.Stop()
                        LabelKonec.Visible = True
                        ButtonSpustit.Image = ImageListSpust.Images(0)
                    Else
                        aktualniZaznam = aktualniZaznam + 1
                        videlZaznam.Add(nahodnaRadaZaznamu(aktualniZaznam))
                        idZvukuAN = SetZkouseni.Tables("slovicka").Rows(nahodnaRadaZaznamu(aktualniZaznam) - 1).Item("zvukang")
                        idZvukuCES = SetZkouseni.Tables("slovicka").Rows(nahodnaRadaZaznamu(aktualniZaznam) - 1).Item(zvJazyk)
                        adresar = SetZkouseni.Tables("slovicka").Rows(nahodnaRadaZaznamu(aktualniZaznam) - 1).Item("cislekce")
                        If (File.Exists(appPath + "\lekce\" + adresar + "\" + idZvukuAN + ".tbr") And File.Exists(appPath + "\lekce\" + adresar + "\" + idZvukuCES + ".tbr")) Then
                            ' Durations follow the reversed play order, so the idZvukuCES file
                            ' sets the question wait and the idZvukuAN file sets the answer wait.
                            velikostSouboruOtazka = FileLen(appPath + "\lekce\" + adresar + "\" + idZvukuCES + ".tbr") / 16
                            velikostSouboruOdpoved = FileLen(appPath + "\lekce\" + adresar + "\" + idZvukuAN + ".tbr") / 16
                        Else
                            ' The text-based fallback also follows the reversed order: "ces" text
                            ' for the question and "ang" text for the answer.
                            velikostSouboruOtazka = ((SetZkouseni.Tables("slovicka").Rows(nahodnaRadaZaznamu(aktualniZaznam) - 1).Item("ces").Length * 0.082) * 1000)
                            velikostSouboruOdpoved = ((SetZkouseni.Tables("slovicka").Rows(nahodnaRadaZaznamu(aktualniZaznam) - 1).Item("ang").Length * 0.082) * 1000)
                        End If
                        TimerPorad.Interval = TimerPorad.Interval + (meziDvojici * 1000)
                        otazkaPorad = True
                    End If
                End If
            End If

        End If
    End Sub

#End Region

#Region "Nahrávání"
    ''' <summary>
    ''' Ends a recording started by ButtonRec_Click by saving the MCI alias "mysound" to a fixed wav
    ''' path and closing it. It then plays that file and starts TimerNahrano for about the clip's
    ''' length. Any exception in these steps is caught and ignored.
    ''' </summary>
    Private Sub ButtonRecPlay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonRecPlay.Click
        ButtonRecPlay.Focus()

        Try
            Dim soubor As String
            soubor = "c:\sound" + ".wav"

            ButtonRec.SizeMode = PictureBoxSizeMode.StretchImage
            ButtonRec.Image = ImageListRec.Images(0)

            Dim cmd As String
            cmd = "save mysound " + soubor
            ' The "mysound" alias is shared with ButtonRec_Click, so either handler can save and
            ' close the same recording.
            mciSendString(cmd, 0, 0, 0)

            cmd = "close mysound"
            mciSendString(cmd, 0, 0, 0)

            TimerUkoncit.Stop()
            nahravaZvukUzivatel = False

            ' Example: a 22050-byte file gives 1000 + 22050 / 11 = 3004.5. Assigning that to the
            ' Integer Interval rounds it to 3004.
            Dim delka As Double = 1000 + ((FileLen("C:\sound.wav") / 11))

            PlayWav("C:\sound.wav", 0, 0)

            TimerNahrano.Interval = delka
            TimerNahrano.Start()
        Catch
        End Try
    End Sub

#End Region

#Region "Trackbary"
    ''' <summary>
    ''' Each track-bar step is half a second: value 3 gives 1.5, shown as "1.5 s" in the current
    ''' culture's number format. TimerPorad_Tick multiplies this value by 1000.
    ''' </summary>
    Private Sub TrackBarMeziSlovicky_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBarMeziSlovicky.Scroll
        meziSlovicky = TrackBarMeziSlovicky.Value * 0.5
        LabelMeziSlovicky.Text = meziSlovicky & " s"
    End Sub

    ''' <summary>
    ''' Same half-second scale; the value is added after the last answer of a pair, before the next
    ''' record's question.
    ''' </summary>
    Private Sub TrackBarMeziDvojici_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBarMeziDvojici.Scroll
        meziDvojici = TrackBarMeziDvojici.Value * 0.5
        LabelMeziDvojici.Text = meziDvojici & " s"
    End Sub
#End Region

#Region "Checkboxy"
    ''' <summary>
    ''' The state comes from vypnoutOtazku; image 0 shows muted and image 2 sound on.
    ''' </summary>
    Private Sub CheckBoxOtazkaZvuk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxOtazkaZvuk.Click
        ' The repeat-count combo is disabled while the question is muted. TimerPorad_Tick reads
        ' vypnoutOtazku only to decide whether to call Play, so the repeats still run silently.
        If Not (vypnoutOtazku) Then
            ComboBoxOtazka.Enabled = False
            vypnoutOtazku = True
            CheckBoxOtazkaZvuk.SizeMode = PictureBoxSizeMode.StretchImage
            CheckBoxOtazkaZvuk.Image = ImageListTlampac.Images(0)
        Else
            ComboBoxOtazka.Enabled = True
            vypnoutOtazku = False
            CheckBoxOtazkaZvuk.SizeMode = PictureBoxSizeMode.StretchImage
            CheckBoxOtazkaZvuk.Image = ImageListTlampac.Images(2)
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the question toggle for the answer side: it flips vypnoutOdpoved, enables or
    ''' disables ComboBoxOdpoved, and uses the same speaker images.
    ''' </summary>
    Private Sub CheckBoxOdpovedZvuk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxOdpovedZvuk.Click
        If Not (vypnoutOdpoved) Then
            ComboBoxOdpoved.Enabled = False
            vypnoutOdpoved = True
            CheckBoxOdpovedZvuk.SizeMode = PictureBoxSizeMode.StretchImage
            CheckBoxOdpovedZvuk.Image = ImageListTlampac.Images(0)
        Else
            ComboBoxOdpoved.Enabled = True
            vypnoutOdpoved = False
            CheckBoxOdpovedZvuk.SizeMode = PictureBoxSizeMode.StretchImage
            CheckBoxOdpovedZvuk.Image = ImageListTlampac.Images(2)
        End If
    End Sub
#End Region

#Region "Tlačítka"
    ''' <summary>
    ''' All timers and playback are stopped before saving, so the hidden form does not keep playing
    ''' or advancing records. The form is hidden, not closed, so its close handler does not run.
    ''' </summary>
    Private Sub ButtonMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonMenu.Click
        TimerPrehrat.Stop()
        TimerPorad.Stop()
        TimerNahrano.Stop()
        TimerUkoncit.Stop()
        StopMP()

        ulozeniSave() ' ulozím progres

        ToolTipUceni.Dispose()

        formUvod.Show()
        Hide()
    End Sub

    ''' <summary>
    ''' Rewrites the "save" table so that it lists, in shuffled order, the ids of records whose row
    ''' numbers are not in videlZaznam. This removes entries from nahodnaRadaZaznamu itself, so
    ''' afterwards its positions no longer line up with aktualniZaznam.
    ''' </summary>
    Private Sub ulozeniSave()
        Try
            ' Closing an already closed OleDbConnection is allowed, so the connection is always
            ' reopened with conStr. A failure here is swallowed and shows up later in Fill, inside
            ' the second Try.
            OleDbConnection1.Close() ' pokud je spojení aktivní, tak ho zavřu a uvolním
            If (OleDbConnection1.State = ConnectionState.Closed) Then
                OleDbConnection1.ConnectionString = conStr
                OleDbConnection1.Open()
            End If
        Catch ex As Exception

        End Try

        Dim command As New OleDbCommand("SELECT * FROM save", OleDbConnection1)
        Dim ds As New DataSet
        ds.Clear()

        ' Example: nahodnaRadaZaznamu = 5, 2, 9, 1 and videlZaznam = 2, 9 leave 5, 1. The inner
        ' loop's bound is fixed when it starts, so Exit For right after Remove keeps it from
        ' indexing past the shortened list. It also removes only one occurrence for each seen
        ' entry.
        For i = 1 To videlZaznam.Count
            For ii = 1 To nahodnaRadaZaznamu.Count
                If (videlZaznam(i) = nahodnaRadaZaznamu(ii)) Then
                    nahodnaRadaZaznamu.Remove(ii)
                    Exit For
                End If
            Next
        Next

        Try
            AdapterSave.SelectCommand = command
            AdapterSave.Fill(ds, "save")

            ' Delete only marks rows. The first Update sends the deletions, and the second Update
            ' sends the inserts added below, so the table is fully replaced rather than merged.
            For i As Integer = 0 To ds.Tables("save").Rows.Count - 1
                ds.Tables("save").Rows(i).Delete()
            Next
            AdapterSave.Update(ds)

            For i = 1 To nahodnaRadaZaznamu.Count
                Dim tmpRow As DataRow = ds.Tables("save").NewRow
                ' This maps the 1-based row number to the record's "id" column, which is what the
                ' "save" table stores.
                tmpRow.Item("id") = SetZkouseni.Tables("slovicka").Rows(nahodnaRadaZaznamu(i) - 1).Item("id")
                ds.Tables("save").Rows.Add(tmpRow)
            Next
            AdapterSave.Update(ds)
            ds.Clear()
        Catch ex As Exception
            ' Any failure during fill or update ends the save at that point. The connection is
            ' closed on both paths.
            OleDbConnection1.Close()
        End Try
        OleDbConnection1.Close()
    End Sub

    ''' <summary>
    ''' Toggles recording on nahravaZvukUzivatel. Starting opens a new waveaudio device as
    ''' "mysound", sets millisecond time format with 8 bits per sample at 11025 samples per second,
    ''' and records up to the 150000 ms position. Stopping saves to the same wav path that
    ''' ButtonRecPlay_Click plays, then closes the device.
    ''' </summary>
    Private Sub ButtonRec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonRec.Click
        ButtonRec.Focus()
        If Not (nahravaZvukUzivatel) Then
            nahravaZvukUzivatel = True
            Dim command As String
            ' This is a 1024-character buffer for MCI reply text; its size matches the length
            ' argument passed with it.
            Dim retor As String = Space(1024)
            Dim retorLong As Long

            ButtonRec.SizeMode = PictureBoxSizeMode.StretchImage
            ButtonRec.Image = ImageListRec.Images(2)

            command = "open new type waveaudio alias mysound"
            retorLong = mciSendString(command, retor, 1024, 0)
            command = "set mysound time format ms bitspersample 8 samplespersec 11025"
            retorLong = mciSendString(command, 0, 0, 0)
            command = "record mysound to 150000"
            retorLong = mciSendString(command, retor, 1024, 0)

            ' TimerUkoncit is started with the recording, and both stop paths stop it again.
            TimerUkoncit.Interval = 20000
            TimerUkoncit.Start()
        Else
            nahravaZvukUzivatel = False
            Dim soubor As String = "c:\sound.wav"
            Dim command As String

            ButtonRec.SizeMode = PictureBoxSizeMode.StretchImage
            ButtonRec.Image = ImageListRec.Images(0)

            command = "save mysound " + soubor
            mciSendString(command, 0, 0, 0)
            command = "close mysound"
            mciSendString(command, 0, 0, 0)

            TimerUkoncit.Stop()
        End If
    End Sub

    ''' <summary>
    ''' Every hover-image list here uses index 0 for normal, 1 for hover and 2 for pressed. Each
    ''' button's MouseEnter, MouseLeave and MouseDown handlers set those three images.
    ''' </summary>
    Private Sub ButtonPrvni_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPrvni.MouseEnter
        ButtonPrvni.SizeMode = PictureBoxSizeMode.StretchImage
        ButtonPrvni.Image = ImageListPrvni.Images(1)
    End Sub

    Private Sub ButtonPrvni_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPrvni.MouseLeave
        ButtonPrvni.SizeMode = PictureBoxSizeMode.StretchImage
        ButtonPrvni.Image = ImageListPrvni.Images(0)
    End Sub

    Private Sub ButtonPrvni_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ButtonPrvni.MouseDown
        ButtonPrvni.SizeMode = PictureBoxSizeMode.StretchImage
        ButtonPrvni.Image = ImageListPrvni.Images(2)
    End Sub
    Private Sub ButtonZpet_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ButtonZpet.MouseDown
        ButtonZpet.SizeMode = PictureBoxSizeMode.StretchImage
        ButtonZpet.Image = ImageListZpet.Images(2)
    End Sub
    Private Sub ButtonZpet_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonZpet.MouseEnter
        ButtonZpet.SizeMode = PictureBoxSizeMode.StretchImage
        ButtonZpet.Image = ImageListZpet.Images(1)
    End Sub
    Private Sub ButtonZpet_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonZpet.MouseLeave
        ButtonZpet.SizeMode = PictureBoxSizeMode.StretchImage
        ButtonZpet.Image = ImageListZpet.Images(0)
    End Sub

    Private Sub ButtonVpred_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ButtonVpred.MouseDown
        ButtonVpred.SizeMode = PictureBoxSizeMode.StretchImage
        ButtonVpred.Image = ImageListVpred.Images(2)
    End Sub

    Private Sub ButtonVpred_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonVpred.MouseLeave
        ButtonVpred.SizeMode = PictureBoxSizeMode.StretchImage
        ButtonVpred.Image = ImageListVpred.Images(0)
    End Sub

    Private Sub ButtonVpred_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonVpred.MouseEnter
        ButtonVpred.SizeMode = PictureBoxSizeMode.StretchImage
        ButtonVpred.Image = ImageListVpred.Images(1)
    End Sub
    Private Sub ButtonKonec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonKonec.Click
        ' FormUceni_FormClosed ends the program.
        Me.Close()
    End Sub

    Private Sub ButtonSlovnik_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSlovnik.Click
        ' Each click creates a new FormSlovnik, so repeated clicks open separate dictionary
        ' windows.
        Dim formSlovnik1 As New FormSlovnik
        formSlovnik1.Show()
    End Sub

    Private Sub ButtonHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonHelp.Click
        Dim hlpContextID As Integer = 20
        ' Starts winhlp32 with a context id and the quoted help-file path under appPath. Disposing
        ' the Process object only releases the handle; the started program keeps running.
        Process.Start("winhlp32.exe", " -i  " & hlpContextID & " """ & appPath & "\help.hlp""").Dispose()
    End Sub

    Private Sub ButtonHelp_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonHelp.MouseEnter
        ButtonHelp.SizeMode = PictureBoxSizeMode.StretchImage
        ButtonHelp.Image = ImageListHelp.Images(1)
    End Sub
    Private Sub ButtonHelp_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonHelp.MouseLeave
        ButtonHelp.SizeMode = PictureBoxSizeMode.StretchImage
        ButtonHelp.Image = ImageListHelp.Images(0)
    End Sub
    Private Sub ButtonHelp_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ButtonHelp.MouseDown
        ButtonHelp.SizeMode = PictureBoxSizeMode.StretchImage
        ButtonHelp.Image = ImageListHelp.Images(2)
    End Sub

    Private Sub ButtonKonec_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonKonec.MouseEnter
        ButtonKonec.SizeMode = PictureBoxSizeMode.StretchImage
        ButtonKonec.Image = ImageListKonec.Images(1)
    End Sub
    Private Sub ButtonKonec_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonKonec.MouseLeave
        ButtonKonec.SizeMode = PictureBoxSizeMode.StretchImage
        ButtonKonec.Image = ImageListKonec.Images(0)
    End Sub
    Private Sub ButtonKonec_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ButtonKonec.MouseDown
        ButtonKonec.SizeMode = PictureBoxSizeMode.StretchImage
        ButtonKonec.Image = ImageListKonec.Images(2)
    End Sub

    Private Sub ButtonMenu_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonMenu.MouseEnter
        ButtonMenu.SizeMode = PictureBoxSizeMode.StretchImage
        ButtonMenu.Image = ImageListMenu.Images(1)
    End Sub
    Private Sub ButtonMenu_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonMenu.MouseLeave
        ButtonMenu.SizeMode = PictureBoxSizeMode.StretchImage
        ButtonMenu.Image = ImageListMenu.Images(0)
    End Sub
    Private Sub ButtonMenu_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ButtonMenu.MouseDown
        ButtonMenu.SizeMode = PictureBoxSizeMode.StretchImage
        ButtonMenu.Image = ImageListMenu.Images(2)
    End Sub

    Private Sub ButtonPosledni_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPosledni.MouseEnter
        ButtonPosledni.SizeMode = PictureBoxSizeMode.StretchImage
        ButtonPosledni.Image = ImageListPosledni.Images(1)
    End Sub
    Private Sub ButtonPosledni_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPosledni.MouseLeave
        ButtonPosledni.SizeMode = PictureBoxSizeMode.StretchImage
        ButtonPosledni.Image = ImageListPosledni.Images(0)
    End Sub
    Private Sub ButtonPosledni_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ButtonPosledni.MouseDown
        ButtonPosledni.SizeMode = PictureBoxSizeMode.StretchImage
        ButtonPosledni.Image = ImageListPosledni.Images(2)
    End Sub

    Private Sub ButtonPrehrat_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPrehrat.MouseEnter
        ButtonPrehrat.SizeMode = PictureBoxSizeMode.StretchImage
        ButtonPrehrat.Image = ImageListPrehrat.Images(1)
    End Sub
    Private Sub ButtonPrehrat_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPrehrat.MouseLeave
        ButtonPrehrat.SizeMode = PictureBoxSizeMode.StretchImage
        ButtonPrehrat.Image = ImageListPrehrat.Images(0)
    End Sub
    Private Sub ButtonPrehrat_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ButtonPrehrat.MouseDown
        ButtonPrehrat.SizeMode = PictureBoxSizeMode.StretchImage
        ButtonPrehrat.Image = ImageListPrehrat.Images(2)
    End Sub

    Private Sub ButtonRec_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonRec.MouseEnter
        ' While recording the button keeps its recording image.
        If nahravaZvukUzivatel Then Exit Sub
        ButtonRec.SizeMode = PictureBoxSizeMode.StretchImage
        ButtonRec.Image = ImageListRec.Images(1)
    End Sub
    Private Sub ButtonRec_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonRec.MouseLeave
        ' While recording the button keeps its recording image.
        If nahravaZvukUzivatel Then Exit Sub
        ButtonRec.SizeMode = PictureBoxSizeMode.StretchImage
        ButtonRec.Image = ImageListRec.Images(0)
    End Sub
    Private Sub ButtonRec_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ButtonRec.MouseDown
        ' While recording the button keeps its recording image.
        If nahravaZvukUzivatel Then Exit Sub
        ButtonRec.SizeMode = PictureBoxSizeMode.StretchImage
        ButtonRec.Image = ImageListRec.Images(2)
    End Sub

    Private Sub ButtonRecPlay_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonRecPlay.MouseEnter
        ButtonRecPlay.SizeMode = PictureBoxSizeMode.StretchImage
        ButtonRecPlay.Image = ImageListPlayRec.Images(1)
    End Sub
    Private Sub ButtonRecPlay_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonRecPlay.MouseLeave
        ButtonRecPlay.SizeMode = PictureBoxSizeMode.StretchImage
        ButtonRecPlay.Image = ImageListPlayRec.Images(0)
    End Sub
    Private Sub ButtonRecPlay_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ButtonRecPlay.MouseDown
        ButtonRecPlay.SizeMode = PictureBoxSizeMode.StretchImage
        ButtonRecPlay.Image = ImageListPlayRec.Images(2)
    End Sub

    Private Sub ButtonSlovnik_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSlovnik.MouseEnter
        ButtonSlovnik.SizeMode = PictureBoxSizeMode.StretchImage
        ButtonSlovnik.Image = ImageListSlovnik.Images(1)
    End Sub
    Private Sub ButtonSlovnik_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSlovnik.MouseLeave
        ButtonSlovnik.SizeMode = PictureBoxSizeMode.StretchImage
        ButtonSlovnik.Image = ImageListSlovnik.Images(0)
    End Sub
    Private Sub ButtonSlovnik_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ButtonSlovnik.MouseDown
        ButtonSlovnik.SizeMode = PictureBoxSizeMode.StretchImage
        ButtonSlovnik.Image = ImageListSlovnik.Images(2)
    End Sub

    Private Sub ButtonSpustit_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSpustit.MouseEnter
        ButtonSpustit.SizeMode = PictureBoxSizeMode.StretchImage
        ButtonSpustit.Image = ImageListSpust.Images(1)
    End Sub
    Private Sub ButtonSpustit_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSpustit.MouseLeave
        ButtonSpustit.SizeMode = PictureBoxSizeMode.StretchImage
        ButtonSpustit.Image = ImageListSpust.Images(0)
    End Sub
    Private Sub ButtonSpustit_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ButtonSpustit.MouseDown
        ButtonSpustit.SizeMode = PictureBoxSizeMode.StretchImage
        ButtonSpustit.Image = ImageListSpust.Images(2)
    End Sub

    ''' <summary>
    ''' The eye, speaker and repeat lists hold the image of each state followed by its hover image.
    ''' </summary>
    Private Sub CheckBoxOtazkaText_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxOtazkaText.MouseEnter
        CheckBoxOtazkaText.SizeMode = PictureBoxSizeMode.StretchImage
        ' Example: with the question text hidden, hover shows index 3 and leave shows index 2.
        ' With the text shown, hover shows 1 and leave shows 0.
        CheckBoxOtazkaText.Image = ImageListOko.Images(If(vypnoutOtazkuText, 2, 0) + 1)
    End Sub
    Private Sub CheckBoxOtazkaText_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxOtazkaText.MouseLeave
        CheckBoxOtazkaText.SizeMode = PictureBoxSizeMode.StretchImage
        CheckBoxOtazkaText.Image = ImageListOko.Images(If(vypnoutOtazkuText, 2, 0))
    End Sub

    Private Sub CheckBoxOdpovedText_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxOdpovedText.MouseEnter
        CheckBoxOdpovedText.SizeMode = PictureBoxSizeMode.StretchImage
        CheckBoxOdpovedText.Image = ImageListOko.Images(If(vypnoutOdpovedText, 2, 0) + 1)
    End Sub
    Private Sub CheckBoxOdpovedText_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxOdpovedText.MouseLeave
        CheckBoxOdpovedText.SizeMode = PictureBoxSizeMode.StretchImage
        CheckBoxOdpovedText.Image = ImageListOko.Images(If(vypnoutOdpovedText, 2, 0))
    End Sub

    Private Sub CheckBoxOtazkaZvuk_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxOtazkaZvuk.MouseEnter
        CheckBoxOtazkaZvuk.SizeMode = PictureBoxSizeMode.StretchImage
        ' A muted question uses indexes 0 and 1, and sound on uses 2 and 3, matching the images
        ' set in CheckBoxOtazkaZvuk_Click.
        CheckBoxOtazkaZvuk.Image = ImageListTlampac.Images(If(vypnoutOtazku, 0, 2) + 1)
    End Sub
    Private Sub CheckBoxOtazkaZvuk_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxOtazkaZvuk.MouseLeave
        CheckBoxOtazkaZvuk.SizeMode = PictureBoxSizeMode.StretchImage
        CheckBoxOtazkaZvuk.Image = ImageListTlampac.Images(If(vypnoutOtazku, 0, 2))
    End Sub

    Private Sub CheckBoxOdpovedZvuk_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxOdpovedZvuk.MouseEnter
        CheckBoxOdpovedZvuk.SizeMode = PictureBoxSizeMode.StretchImage
        CheckBoxOdpovedZvuk.Image = ImageListTlampac.Images(If(vypnoutOdpoved, 0, 2) + 1)
    End Sub
    Private Sub CheckBoxOdpovedZvuk_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxOdpovedZvuk.MouseLeave
        CheckBoxOdpovedZvuk.SizeMode = PictureBoxSizeMode.StretchImage
        CheckBoxOdpovedZvuk.Image = ImageListTlampac.Images(If(vypnoutOdpoved, 0, 2))
    End Sub

    Private Sub ComboBoxOtazka_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxOtazka.MouseEnter
        ComboBoxOtazka.SizeMode = PictureBoxSizeMode.StretchImage
        ' Each repeat count has a pair of images: kolikOtazku = 3 gives index 4 normal and 5
        ' hover. A kolikOtazku below 1 gives a negative index, so the count must be at least 1.
        ComboBoxOtazka.Image = ImageListOpakovat.Images((kolikOtazku - 1) * 2 + 1)
    End Sub
    Private Sub ComboBoxOtazka_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxOtazka.MouseLeave
        ComboBoxOtazka.SizeMode = PictureBoxSizeMode.StretchImage
        ComboBoxOtazka.Image = ImageListOpakovat.Images((kolikOtazku - 1) * 2)
    End Sub

    Private Sub ComboBoxOdpoved_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxOdpoved.MouseEnter
        ComboBoxOdpoved.SizeMode = PictureBoxSizeMode.StretchImage
        ' Same pairing for the answer count: kolikOdpoved = 2 gives index 2 normal and 3 hover.
        ComboBoxOdpoved.Image = ImageListOpakovat.Images((kolikOdpoved - 1) * 2 + 1)
    End Sub
    Private Sub ComboBoxOdpoved_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxOdpoved.MouseLeave
        ComboBoxOdpoved.SizeMode = PictureBoxSizeMode.StretchImage
        ComboBoxOdpoved.Image = ImageListOpakovat.Images((kolikOdpoved - 1) * 2)
    End Sub
#End Region

End Class
