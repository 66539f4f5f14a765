' Runs a vocabulary drill: loads word pairs into SetZkouseni, shows one pair at a time in
' LabelOtazka and LabelOdpoved, and plays each pair's sound files on a timer. On load,
' pocNastaveni sets the defaults first. Then either pokracovaniVZ (resuming a saved test) or
' otevreniDB (using the chosen lessons) fills SetZkouseni and the order list nahodnaRadaZaznamu.
' aktualniZaznam is a 1-based position in that list, and each list value is a 1-based row number,
' so every row lookup subtracts 1. The navigation buttons move aktualniZaznam, stop any playback,
' append the shown row to videlZaznam and redraw through ukazPomalu. ButtonPrehrat_Click and
' TimerPrehrat_Tick share otazka and the repeat counters, which run the question-then-answer sound
' sequence.
Partial Public Class FormUceni
    Inherits Form

    ''' <summary>
    ''' Closing this form ends the whole application, not just the drill.
    ''' </summary>
    Private Sub FormUceni_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Application.Exit()
    End Sub

    Private Sub FormUceni_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim prazdnaDB As Boolean

        ' Defaults must be set before loading, because the load below may leave the form early and
        ' return to the menu.
        pocNastaveni()

        ' The flag is read once and then cleared, so later loads use the selected lessons unless
        ' the flag is set again.
        If pokracovatVeZkouseni = True Then
            prazdnaDB = pokracovaniVZ()
            pokracovatVeZkouseni = False
        Else
            prazdnaDB = otevreniDB()
        End If

        ' False comes back both when no rows matched and after a database error. The error case
        ' has already shown its own message, so the user then sees a second one.
        If prazdnaDB = False Then
            MsgBox("Do výběru nebyly zahrnuty žádné slovíčka. ", vbInformation)
            ' The form switches back to the menu and leaves early, so the lines below never index
            ' an empty order list.
            ToolTipUceni.Dispose()
            Dim formmenu1 As FormMenu
            formmenu1 = New FormMenu
            Me.Hide()
            Me.Dispose()
            formmenu1.Show()
            Exit Sub
        End If

        ' Start at the first position of the order, which with shuffling is not necessarily table
        ' row 1.
        aktualniZaznam = 1
        ' Each row shown is appended to videlZaznam, including rows shown again.
        videlZaznam.Add(nahodnaRadaZaznamu(aktualniZaznam))
        ' CInt(poradiJazyk) turns True into -1 and False into 0, which is what ukazPomalu tests.
        ukazPomalu(SetZkouseni.Tables("slovicka").Rows(nahodnaRadaZaznamu(aktualniZaznam) - 1).Item("ang"), SetZkouseni.Tables("slovicka").Rows(nahodnaRadaZaznamu(aktualniZaznam) - 1).Item("ces"), CInt(poradiJazyk))

    End Sub

    'propojovaci funkce s FOrmMenu, pripojeni k databazi, pokud vrati false tak se spadne obsah
    Function otevreniDB() As Boolean
        connection = New OleDb.OleDbConnection(conStr)

        Dim sqlString As String
        ' The language column name in jazyk is spliced into the SQL text. Rows whose English or
        ' chosen-language field holds the word blank are filtered out.
        sqlString = "SELECT * from slovicka where ang<>'blank' AND " & jazyk & "<>'blank' and ("
        ' Adds one positional placeholder per selected lesson, joined by or. For 3 lessons the
        ' tail reads ( cislekce=? or cislekce=? or cislekce=?).
        For x = 1 To vybralLekce.Count
            If x = 1 Then
                sqlString = sqlString & " cislekce=?"
            Else
                sqlString = sqlString & " or cislekce=?"
            End If
        Next
        sqlString = sqlString & ")"

        Dim command As New OleDb.OleDbCommand(sqlString, connection)
        command.CommandTimeout = 30
        ' OleDb binds ? parameters by position, so they are added in the same 1-based order as the
        ' placeholders above.
        For x = 1 To vybralLekce.Count
            command.Parameters.AddWithValue("?", CStr(vybralLekce(x)))
        Next

        Dim DataAdapterSlovicka As New OleDb.OleDbDataAdapter
        DataAdapterSlovicka.SelectCommand = command

        ' A new DataSet replaces any earlier one, so the table name slovicka always refers to this
        ' query's rows.
        SetZkouseni = New DataSet
        Try
            connection.Open()
            DataAdapterSlovicka.Fill(SetZkouseni, "slovicka")
        Catch ex As OleDb.OleDbException
            MsgBox(ex.Message)
            connection.Close()
            Return False
        End Try
        connection.Close()

        ' pocetZaznamu is the upper bound for aktualniZaznam in all navigation.
        pocetZaznamu = SetZkouseni.Tables("slovicka").Rows.Count

        If pocetZaznamu = 0 Then
            Return False
        End If

        ' The order list holds 1-based row numbers. Without shuffling it is just 1, 2, …,
        ' pocetZaznamu, and ZamichaniZaznamu receives the count and the list to fill otherwise.
        If zamichat = True Then
            ZamichaniZaznamu(pocetZaznamu, nahodnaRadaZaznamu)
        Else
            ' Values are appended, so the list is expected to be empty when this runs.
            For i = 1 To pocetZaznamu
                nahodnaRadaZaznamu.Add(i)
            Next
        End If

        Return True
    End Function

    'propojovaci fce mezi menu a uceni. slouzi pro pokracovani ve zkousnni. vraci true kdyz vsechno probehlo v poradku a false kdyz se objevil error
    Function pokracovaniVZ() As Boolean
        connection = New OleDb.OleDbConnection(conStr)

        Dim sqlString As String
        ' The inner join keeps only words whose id also appears in the save table, which is how a
        ' saved test is resumed. No lesson filter or parameters are used here.
        sqlString = "SELECT * FROM (slovicka INNER JOIN save ON slovicka.id = save.id) where ang <>'blank' AND " & jazyk & "<>'blank'"

        Dim command As New OleDb.OleDbCommand(sqlString, connection)
        command.CommandTimeout = 30

        Dim DataAdapterSlovicka As New OleDb.OleDbDataAdapter
        DataAdapterSlovicka.SelectCommand = command

        SetZkouseni = New DataSet
        Try
            connection.Open()
            DataAdapterSlovicka.Fill(SetZkouseni, "slovicka")
        Catch ex As OleDb.OleDbException
            MsgBox(ex.Message)
            connection.Close()
            Return False
        End Try
        connection.Close()

        ' The steps below mirror otevreniDB: count rows, return False if there are none, otherwise
        ' build the order list.
        pocetZaznamu = SetZkouseni.Tables("slovicka").Rows.Count

        If pocetZaznamu = 0 Then
            'zpet hlavni nabidka 
            Return False
        End If

        ' The order is rebuilt here, so a resumed test is reshuffled when zamichat is set, rather
        ' than keeping an earlier order.
        If zamichat = True Then
            ZamichaniZaznamu(pocetZaznamu, nahodnaRadaZaznamu)
        Else
            For i = 1 To pocetZaznamu
                nahodnaRadaZaznamu.Add(i)
            Next
        End If

        Return True
    End Function
    'uvod do formu, inicializace promennych, udalosti odstavec-mezera
    Private Sub pocNastaveni()

        ' Both pauses are in seconds. Only meziSlovicky is used by the timer code here, as the gap
        ' between the question and the answer.
        meziSlovicky = 2.5
        meziDvojici = 2.5

        ' The vypnout flags for sound mean muted when True, but the Text flags mean visible when
        ' True. The repeat counts start at 1.
        vypnoutOtazku = False
        vypnoutOdpoved = False
        vypnoutOtazkuText = True
        vypnoutOdpovedText = True
        kolikOtazku = 1
        kolikOdpoved = 1

        TrackBarMeziSlovicky.Minimum = 1
        TrackBarMeziSlovicky.Maximum = 10
        ' The track bars work in half-second steps: values 1 to 10 cover 0.5 to 5 s, and 2.5 s
        ' becomes value 5.
        TrackBarMeziSlovicky.Value = meziSlovicky * 2
        LabelMeziSlovicky.Text = meziSlovicky & " s"

        TrackBarMeziDvojici.Minimum = 1
        TrackBarMeziDvojici.Maximum = 10
        TrackBarMeziDvojici.Value = meziDvojici * 2
        LabelMeziDvojici.Text = meziDvojici & " s"

    End Sub


    ''' <summary>
    ''' ang and ces are the two texts of the current row, and ac decides which one is asked.
    ''' </summary>
    Private Sub ukazPomalu(ByVal ang As String, ByVal ces As String, ByVal ac As Integer)
        'pokud se zadalo ces-ang hodnota ac je 0 a vice, jinak je definovana v appodpovedat

        If ac = -1 Then '.poradiJazyk=TRUE ang-ces
            ' -1 is CInt(True), so poradiJazyk set means English is shown as the question. Any
            ' other value shows the Czech text as the question.
            LabelOtazka.Text = ang
            LabelOdpoved.Text = ces
        Else 'zde ces-ang
            LabelOtazka.Text = ces
            LabelOdpoved.Text = ang
        End If
    End Sub

    'udalost pro zapinani vypinani textu na otazce
    Private Sub CheckBoxOtazkaText_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxOtazkaText.Click

        ' vypnoutOtazkuText True means the question text is currently visible. Each click flips it
        ' and swaps the eye image between indexes 2 and 0.
        If vypnoutOtazkuText = True Then
            LabelOtazka.Visible = False
            vypnoutOtazkuText = False
            CheckBoxOtazkaText.SizeMode = PictureBoxSizeMode.StretchImage
            CheckBoxOtazkaText.Image = ImageListOko.Images(0)
            Exit Sub
        ElseIf vypnoutOtazkuText = False Then
            LabelOtazka.Visible = True
            vypnoutOtazkuText = True
            CheckBoxOtazkaText.SizeMode = PictureBoxSizeMode.StretchImage
            CheckBoxOtazkaText.Image = ImageListOko.Images(2)
            Exit Sub
        End If
    End Sub

    'udalost pro zapinani vypinani textu na odpovedi
    Private Sub CheckBoxOdpovedText_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxOdpovedText.Click

        ' Same toggle as for the question text, applied to the answer label and its own flag.
        If vypnoutOdpovedText = True Then
            LabelOdpoved.Visible = False
            vypnoutOdpovedText = False
            CheckBoxOdpovedText.SizeMode = PictureBoxSizeMode.StretchImage
            CheckBoxOdpovedText.Image = ImageListOko.Images(0)
            Exit Sub
        ElseIf vypnoutOdpovedText = False Then
            LabelOdpoved.Visible = True
            vypnoutOdpovedText = True
            CheckBoxOdpovedText.SizeMode = PictureBoxSizeMode.StretchImage
            CheckBoxOdpovedText.Image = ImageListOko.Images(2)
            Exit Sub
        End If
    End Sub

    'udalost pro zmenu velikosti a fontu pisma na otazce
    Private Sub LabelOtazka_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LabelOtazka.MouseDown
        Dim mojeFont As Font


        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' kliknutiOtazka counts left clicks on the question label only. Example: 0 gives 18,
            ' 24, 12, 18 pt on successive clicks.
            kliknutiOtazka = 1 + kliknutiOtazka

            ' Both labels are given the same Font object, so the question and answer sizes change
            ' together.
            Select Case kliknutiOtazka Mod 3
                Case 0
                    mojeFont = New Font("Times New Roman", 12, FontStyle.Bold Or FontStyle.Italic)
                    LabelOdpoved.Font = mojeFont
                    LabelOtazka.Font = mojeFont
                Case 1
                    mojeFont = New Font("Times New Roman", 18, FontStyle.Bold Or FontStyle.Italic)
                    LabelOdpoved.Font = mojeFont
                    LabelOtazka.Font = mojeFont
                Case 2
                    mojeFont = New Font("Times New Roman", 24, FontStyle.Bold Or FontStyle.Italic)
                    LabelOdpoved.Font = mojeFont
                    LabelOtazka.Font = mojeFont
            End Select
        End If

        ' A right click keeps the current size and flips italic on or off. kurzivaOtazka
        ' remembers which style was set last.
        If e.Button = Windows.Forms.MouseButtons.Right Then

            ' The size comes from kliknutiOtazka, so a right click re-applies the size of the last
            ' question-label step. Left clicks always set italic but do not update kurzivaOtazka,
            ' so the first right click after them may set italic again.
            Select Case kliknutiOtazka Mod 3
                Case 0
                    If kurzivaOtazka = False Then
                        mojeFont = New Font("Times New Roman", 12, FontStyle.Bold Or FontStyle.Italic)
                        kurzivaOtazka = True
                    Else
                        mojeFont = New Font("Times New Roman", 12, FontStyle.Bold)
                        kurzivaOtazka = False
                    End If
                    LabelOtazka.Font = mojeFont
                    LabelOdpoved.Font = mojeFont
                Case 1
                    If kurzivaOtazka = False Then
                        mojeFont = New Font("Times New Roman", 18, FontStyle.Bold Or FontStyle.Italic)
                        kurzivaOtazka = True
                    Else
                        mojeFont = New Font("Times New Roman", 18, FontStyle.Bold)
                        kurzivaOtazka = False
                    End If
                    LabelOtazka.Font = mojeFont
                    LabelOdpoved.Font = mojeFont
                Case 2
                    If kurzivaOtazka = False Then
                        mojeFont = New Font("Times New Roman", 24, FontStyle.Bold Or FontStyle.Italic)
                        kurzivaOtazka = True
                    Else
                        mojeFont = New Font("Times New Roman", 24, FontStyle.Bold)
                        kurzivaOtazka = False
                    End If
                    LabelOtazka.Font = mojeFont
                    LabelOdpoved.Font = mojeFont
            End Select
        End If

    End Sub

    Private Sub LabelOdpoved_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LabelOdpoved.MouseDown
        Dim mojeFont As Font


        ' kliknutiOdpoved counts left clicks on the answer label separately from kliknutiOtazka,
        ' so the next size depends on which label was clicked.
        If e.Button = Windows.Forms.MouseButtons.Left Then
            kliknutiOdpoved = 1 + kliknutiOdpoved

            ' Sizes cycle the same way as for the question label, but they are counted from
            ' kliknutiOdpoved.
            Select Case kliknutiOdpoved Mod 3
                Case 0
                    mojeFont = New Font("Times New Roman", 12, FontStyle.Bold Or FontStyle.Italic)
                    LabelOdpoved.Font = mojeFont
                    LabelOtazka.Font = mojeFont
                Case 1
                    mojeFont = New Font("Times New Roman", 18, FontStyle.Bold Or FontStyle.Italic)
                    LabelOdpoved.Font = mojeFont
                    LabelOtazka.Font = mojeFont
                Case 2
                    mojeFont = New Font("Times New Roman", 24, FontStyle.Bold Or FontStyle.Italic)
                    LabelOdpoved.Font = mojeFont
                    LabelOtazka.Font = mojeFont
            End Select
        End If

        If e.Button = Windows.Forms.MouseButtons.Right Then

            ' kurzivaOdpoved plays the same italic-toggle role for the answer label as
            ' kurzivaOtazka does for the question label.
            Select Case kliknutiOdpoved Mod 3
                ' For example, after two left clicks on the question (24 pt) and none on the
                ' answer, a right click here uses 0 Mod 3 and sets 12 pt.
                Case 0
                    If kurzivaOdpoved = False Then
                        mojeFont = New Font("Times New Roman", 12, FontStyle.Bold Or FontStyle.Italic)
                        kurzivaOdpoved = True
                    Else
                        mojeFont = New Font("Times New Roman", 12, FontStyle.Bold)
                        kurzivaOdpoved = False
                    End If
                    LabelOtazka.Font = mojeFont
                    LabelOdpoved.Font = mojeFont
                Case 1
                    If kurzivaOdpoved = False Then
                        mojeFont = New Font("Times New Roman", 18, FontStyle.Bold Or FontStyle.Italic)
                        kurzivaOdpoved = True
                    Else
                        mojeFont = New Font("Times New Roman", 18, FontStyle.Bold)
                        kurzivaOdpoved = False
                    End If
                    LabelOtazka.Font = mojeFont
                    LabelOdpoved.Font = mojeFont
                Case 2
                    If kurzivaOdpoved = False Then
                        mojeFont = New Font("Times New Roman", 24, FontStyle.Bold Or FontStyle.Italic)
                        kurzivaOdpoved = True
                    Else
                        mojeFont = New Font("Times New Roman", 24, FontStyle.Bold)
                        kurzivaOdpoved = False
                    End If
                    LabelOtazka.Font = mojeFont
                    LabelOdpoved.Font = mojeFont
            End Select
        End If

    End Sub

    'jedna fce prehravani 
    Private Sub ButtonPrehrat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPrehrat.Click

        ButtonPrehrat.Focus()

        ' Stops the recording-related timer so it does not run alongside the sound sequence.
        TimerNahrano.Stop()

        ' The English sound id comes from zvukang. The other id comes from the column named in
        ' zvJazyk. The lesson number cislekce is the folder under appPath\lekce that holds the
        ' .tbr files.
        idZvukuAN = SetZkouseni.Tables("slovicka").Rows(nahodnaRadaZaznamu(aktualniZaznam) - 1).Item("zvukang")
        idZvukuCES = SetZkouseni.Tables("slovicka").Rows(nahodnaRadaZaznamu(aktualniZaznam) - 1).Item(zvJazyk)
        adresar = SetZkouseni.Tables("slovicka").Rows(nahodnaRadaZaznamu(aktualniZaznam) - 1).Item("cislekce")

        ' The estimates are swapped by direction, so velikostSouboruOtazka always belongs to the
        ' file played first.
        If poradiJazyk Then 'pokud je ang-ces

            Try
                ' Both files must exist for the size estimate. If either is missing, both waits
                ' fall back to 1000 ms.
                If (System.IO.File.Exists(appPath & "\lekce\" & adresar & "\" & idZvukuAN & ".tbr")) And System.IO.File.Exists(appPath & "\lekce\" & adresar & "\" & idZvukuCES & ".tbr") Then
                    ' File length divided by 16 is used as a wait in milliseconds. For example, a
                    ' 32000-byte file gives 2000, and the tick adds 1000 ms more.
                    velikostSouboruOtazka = FileLen(appPath & "\lekce\" & adresar & "\" & idZvukuAN & ".tbr") / 16
                    velikostSouboruOdpoved = FileLen(appPath & "\lekce\" & adresar & "\" & idZvukuCES & ".tbr") / 16
                Else
                    velikostSouboruOtazka = 1000
                    velikostSouboruOdpoved = 1000
                End If
            Catch ex As Exception
                ' Only the question estimate is reset on an exception, so the answer keeps
                ' whatever value it had before.
                velikostSouboruOtazka = 1000
            End Try

            ' The first tick comes after 200 ms, and otazka = True makes it play the question
            ' file.
            TimerPrehrat.Interval = 200
            TimerPrehrat.Start()
            otazka = True
        Else 'zde ces - ang

            Try
                If (System.IO.File.Exists(appPath & "\lekce\" & adresar & "\" & idZvukuAN & ".tbr")) And System.IO.File.Exists(appPath & "\lekce\" & adresar & "\" & idZvukuCES & ".tbr") Then
                    velikostSouboruOtazka = FileLen(appPath & "\lekce\" & adresar & "\" & idZvukuCES & ".tbr") / 16
                    velikostSouboruOdpoved = FileLen(appPath & "\lekce\" & adresar & "\" & idZvukuAN & ".tbr") / 16
                Else
                    velikostSouboruOtazka = 1000
                    velikostSouboruOdpoved = 1000
                End If
            Catch ex As Exception
                velikostSouboruOtazka = 1000
            End Try

            TimerPrehrat.Interval = 200
            TimerPrehrat.Start()
            otazka = True

        End If 'konec ces-ang
    End Sub

    'udalost timeru, pomoci te se opakuji zvuky
    Private Sub TimerPrehrat_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerPrehrat.Tick

        If poradiJazyk = True Then 'ang-ces 

            ' Question phase: each tick plays the question once and waits its estimated length
            ' plus 1000 ms. A muted question still counts and still waits.
            If otazka Then 'zde byly puvodne vzdy rovnou prohrany oba jazyky
                reklOtazku += 1
                If vypnoutOtazku = False Then Play(appPath & "\lekce\" & adresar & "\" & idZvukuAN & ".tbr")
                TimerPrehrat.Interval = velikostSouboruOtazka + 1000

                ' After kolikOtazku plays, the sequence switches to the answer and adds the
                ' meziSlovicky pause. For example, a 2000 ms file with a 2.5 s pause gives 3000 +
                ' 2500 = 5500 ms.
                If reklOtazku >= kolikOtazku Then
                    reklOtazku = 0
                    otazka = False
                    TimerPrehrat.Interval = TimerPrehrat.Interval + meziSlovicky * 1000
                End If
            Else
                ' Answer phase: the timer stops after kolikOdpoved plays and resets its counter.
                ' otazka stays False until ButtonPrehrat_Click sets it again.
                reklOdpoved += 1
                Console.WriteLine(reklOdpoved)

                If vypnoutOdpoved = False Then Play(appPath & "\lekce\" & adresar & "\" & idZvukuCES & ".tbr")
                TimerPrehrat.Interval = velikostSouboruOdpoved + 1000

                If reklOdpoved >= kolikOdpoved Then
                    reklOdpoved = 0
                    TimerPrehrat.Stop()
                End If
            End If

        Else 'zde ces-ang

            ' The Czech-first branch follows the same sequence, with the CES file asked first and
            ' the English file played as the answer.
            If otazka Then
                reklOtazku += 1
                If vypnoutOtazku = False Then Play(appPath & "\lekce\" & adresar & "\" & idZvukuCES & ".tbr")
                TimerPrehrat.Interval = velikostSouboruOtazka + 1000

                If reklOtazku >= kolikOtazku Then
                    reklOtazku = 0
                    otazka = False
                    TimerPrehrat.Interval = TimerPrehrat.Interval + meziSlovicky * 1000
                End If
            Else
                reklOdpoved += 1

                If vypnoutOdpoved = False Then Play(appPath & "\lekce\" & adresar & "\" & idZvukuAN & ".tbr")
                TimerPrehrat.Interval = velikostSouboruOdpoved + 1000

                If reklOdpoved >= kolikOdpoved Then
                    reklOdpoved = 0
                    TimerPrehrat.Stop()

                End If
            End If

        End If

    End Sub

    'udalost pro napocitani kolikrat je otazka zopakovana
    Private Sub ComboBoxOtazka_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxOtazka.Click

        ' Each click cycles the question repeat count 1 → 2 → 3 → 1, showing images 0, 2 and 4.
        ' Any value outside 1 to 3 is reset to 1.
        Select Case kolikOtazku

            Case 1
                kolikOtazku += 1
                ComboBoxOtazka.SizeMode = PictureBoxSizeMode.StretchImage
                ComboBoxOtazka.Image = ImageListOpakovat.Images(2)
            Case 2
                kolikOtazku += 1
                ComboBoxOtazka.SizeMode = PictureBoxSizeMode.StretchImage
                ComboBoxOtazka.Image = ImageListOpakovat.Images(4)
            Case 3
                kolikOtazku = 1
                ComboBoxOtazka.SizeMode = PictureBoxSizeMode.StretchImage
                ComboBoxOtazka.Image = ImageListOpakovat.Images(0)
            Case Else
                kolikOtazku = 1
                ComboBoxOtazka.SizeMode = PictureBoxSizeMode.StretchImage
                ComboBoxOtazka.Image = ImageListOpakovat.Images(0)
        End Select

    End Sub

    'udalost pro napocitani kolikrat je odpoved zopakovana
    Private Sub ComboBoxOdpoved_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxOdpoved.Click

        ' Same cycle for the answer repeat count, which TimerPrehrat_Tick compares against
        ' reklOdpoved.
        Select Case kolikOdpoved

            Case 1
                kolikOdpoved += 1
                ComboBoxOdpoved.SizeMode = PictureBoxSizeMode.StretchImage
                ComboBoxOdpoved.Image = ImageListOpakovat.Images(2)
            Case 2
                kolikOdpoved += 1
                ComboBoxOdpoved.SizeMode = PictureBoxSizeMode.StretchImage
                ComboBoxOdpoved.Image = ImageListOpakovat.Images(4)
            Case 3
                kolikOdpoved = 1
                ComboBoxOdpoved.SizeMode = PictureBoxSizeMode.StretchImage
                ComboBoxOdpoved.Image = ImageListOpakovat.Images(0)
            Case Else
                kolikOdpoved = 1
                ComboBoxOdpoved.SizeMode = PictureBoxSizeMode.StretchImage
                ComboBoxOdpoved.Image = ImageListOpakovat.Images(0)

        End Select

    End Sub

    Private Sub ButtonVpred_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonVpred.Click
        ' Every navigation button first stops any running sequence and re-enables manual play and
        ' recording, so a new word never inherits an older word's timer or counters.
        ButtonVpred.Focus()
        ButtonPrehrat.Enabled = True 'manualni prehravani povoleno
        ButtonSpustit.SizeMode = PictureBoxSizeMode.StretchImage
        ButtonSpustit.Image = ImageListSpust.Images(0)
        ButtonRecPlay.Enabled = True 'zaznam hlasu
        ButtonPrehrat.Enabled = True
        bezi = False
        StopMP()
        TimerPrehrat.Stop()
        ' The counters are cleared so the next play starts again from the first question repeat.
        reklOtazku = 0
        reklOdpoved = 0
        TimerPorad.Stop() 'timer pro odpocitavani casu
        aktualniZaznam += 1
        ' Going past the end clamps to the last position and shows LabelKonec. The last row is
        ' then shown and recorded in videlZaznam again.
        If aktualniZaznam > pocetZaznamu Then
            aktualniZaznam = pocetZaznamu
            LabelKonec.Visible = True
        End If
        'uloz do kolekce navstivenych slov
        videlZaznam.Add(nahodnaRadaZaznamu(aktualniZaznam))

        ' Row lookup subtracts 1 because the order list stores 1-based row numbers, while
        ' DataTable rows are 0-based.
        ukazPomalu(SetZkouseni.Tables("slovicka").Rows(nahodnaRadaZaznamu(aktualniZaznam) - 1).Item("ang"), SetZkouseni.Tables("slovicka").Rows(nahodnaRadaZaznamu(aktualniZaznam) - 1).Item("ces"), CInt(poradiJazyk))

    End Sub

    Private Sub ButtonZpet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonZpet.Click
        LabelKonec.Visible = False
        ButtonZpet.Focus()
        ButtonPrehrat.Enabled = True 'manualni prehravani povoleno
        ButtonSpustit.SizeMode = PictureBoxSizeMode.StretchImage
        ButtonSpustit.Image = ImageListSpust.Images(0)
        ButtonRecPlay.Enabled = True 'zaznam hlasu
        ButtonPrehrat.Enabled = True
        bezi = False
        StopMP()
        TimerNahrano.Stop()
        TimerPrehrat.Stop()
        reklOtazku = 0
        reklOdpoved = 0
        TimerPorad.Stop() 'timer pro odpocitavani casu
        aktualniZaznam -= 1
        ' Going back from the first position stays on position 1.
        If aktualniZaznam = 0 Then aktualniZaznam = 1
        'uloz do kolekce navstivenych slov
        videlZaznam.Add(nahodnaRadaZaznamu(aktualniZaznam))
        ukazPomalu(SetZkouseni.Tables("slovicka").Rows(nahodnaRadaZaznamu(aktualniZaznam) - 1).Item("ang"), SetZkouseni.Tables("slovicka").Rows(nahodnaRadaZaznamu(aktualniZaznam) - 1).Item("ces"), CInt(poradiJazyk))

    End Sub

    Private Sub ButtonPrvni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPrvni.Click
        LabelKonec.Visible = False
        ButtonPrvni.Focus()
        ButtonPrehrat.Enabled = True 'manualni prehravani povoleno
        ButtonRecPlay.Enabled = True 'zaznam hlasu
        ButtonPrehrat.Enabled = True
        ButtonSpustit.SizeMode = PictureBoxSizeMode.StretchImage
        ButtonSpustit.Image = ImageListSpust.Images(0)
        bezi = False
        TimerNahrano.Stop()
        StopMP()
        TimerPrehrat.Stop()
        reklOtazku = 0
        reklOdpoved = 0
        TimerPorad.Stop() 'timer pro odpocitavani casu
        ' Jumps to the first position of the current order, which after shuffling may be any table
        ' row.
        aktualniZaznam = 1
        'uloz do kolekce navstivenych slov
        videlZaznam.Add(nahodnaRadaZaznamu(aktualniZaznam))
        ukazPomalu(SetZkouseni.Tables("slovicka").Rows(nahodnaRadaZaznamu(aktualniZaznam) - 1).Item("ang"), SetZkouseni.Tables("slovicka").Rows(nahodnaRadaZaznamu(aktualniZaznam) - 1).Item("ces"), CInt(poradiJazyk))

    End Sub

    Private Sub ButtonPosledni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPosledni.Click
        ButtonPosledni.Focus()
        ButtonPrehrat.Enabled = True 'manualni prehravani povoleno
        ButtonSpustit.SizeMode = PictureBoxSizeMode.StretchImage
        ButtonSpustit.Image = ImageListSpust.Images(0)
        ButtonRecPlay.Enabled = True 'zaznam hlasu
        ButtonPrehrat.Enabled = True
        bezi = False
        TimerNahrano.Stop()
        StopMP()
        TimerPrehrat.Stop()
        reklOtazku = 0
        reklOdpoved = 0
        TimerPorad.Stop() 'timer pro odpocitavani casu
        ' Jumps to the last position and, as with moving past the end, shows LabelKonec.
        aktualniZaznam = pocetZaznamu
        'uloz do kolekce navstivenych slov
        videlZaznam.Add(nahodnaRadaZaznamu(aktualniZaznam))
        ukazPomalu(SetZkouseni.Tables("slovicka").Rows(nahodnaRadaZaznamu(aktualniZaznam) - 1).Item("ang"), SetZkouseni.Tables("slovicka").Rows(nahodnaRadaZaznamu(aktualniZaznam) - 1).Item("ces"), CInt(poradiJazyk))
        LabelKonec.Visible = True
    End Sub
End Class
