''' <summary>
''' Lists the lessons for the chosen language and starts either the learning form or the writing of
''' one sound track per lesson. The language handler fills tabulkaLekci and CheckedListBoxLekce in
''' the same row order, so a checked index is also a row index in tabulkaLekci. Choices go into
''' shared settings (jazyk, zvJazyk, poradiJazyk, zamichat, vybralLekce) that this form and
''' FormUceni read.
''' </summary>
Public Class FormMenu

    ''' <summary>
    ''' Rows of table lekce as listed: cislekce and the lesson name in the chosen language.
    ''' </summary>
    Private tabulkaLekci As New DataTable

    Private Sub FormMenu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ComboBoxDruh.DataSource = [Enum].GetValues(GetType(DruhVypalovani))
        TextBoxCil.Text = appPath
        ' The two radio buttons are opposites, so poradiJazyk True checks RadioButtonAngCes, which
        ' otevreniUceni reads back.
        RadioButtonCesAng.Checked = Not poradiJazyk
        CheckBoxZamichat.Checked = zamichat
        'naplneni lekci probehne pri zmene jazyka
        Select Case jazyk
            Case "svk"
                ComboBoxJazyk.SelectedIndex = 1
            Case "pl"
                ComboBoxJazyk.SelectedIndex = 2
            Case Else
                ComboBoxJazyk.SelectedIndex = 0
        End Select
    End Sub

    ''' <summary>
    ''' Sets jazyk and zvJazyk, which zvukyLekce and the learning form use later, then reloads the
    ''' lessons.
    ''' </summary>
    Private Sub ComboBoxJazyk_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxJazyk.SelectedIndexChanged
        Dim nazevLekce As String
        Select Case ComboBoxJazyk.SelectedIndex
            Case 1
                jazyk = "svk"
                zvJazyk = "zvuksvk"
                nazevLekce = "nazevsvk"
            Case 2
                jazyk = "pl"
                zvJazyk = "zvukpl"
                nazevLekce = "nezevpl"
            Case Else
                jazyk = "ces"
                zvJazyk = "zvukces"
                nazevLekce = "nazevces"
        End Select
        zobrazJazyk = ComboBoxJazyk.Text

        Dim connection As New OleDb.OleDbConnection(conStr)
        ' The column name is joined into the SQL text because a parameter cannot name a column.
        Dim command As New OleDb.OleDbCommand("SELECT cislekce, " & nazevLekce & " FROM lekce ORDER BY cislekce", connection)
        Dim adapter As New OleDb.OleDbDataAdapter
        adapter.SelectCommand = command
        ' A fresh table each time keeps its rows in step with the list rebuilt below.
        tabulkaLekci = New DataTable
        Try
            connection.Open()
            adapter.Fill(tabulkaLekci)
        Catch ex As OleDb.OleDbException
            MsgBox(ex.Message)
        End Try
        connection.Close()

        CheckedListBoxLekce.Items.Clear()
        For Each radek As DataRow In tabulkaLekci.Rows
            ' Row (3, name) becomes the item "3 name".
            CheckedListBoxLekce.Items.Add(radek(0) & " " & radek(1))
        Next
    End Sub

    'prevzeti voleb z menu pred otevrenim FormUceni
    Private Sub otevreniUceni()
        ' poradiJazyk becomes True only when RadioButtonAngCes is checked.
        poradiJazyk = RadioButtonAngCes.Checked
        zamichat = CheckBoxZamichat.Checked
        vybralLekce.Clear()
        ' Each checked index maps to the same row of tabulkaLekci, so vybralLekce gets lesson
        ' numbers in list order.
        For Each i As Integer In CheckedListBoxLekce.CheckedIndices
            vybralLekce.Add(tabulkaLekci.Rows(i)("cislekce"))
        Next

        Dim formUceni1 As New FormUceni(Me, Me.Width, Me.Height)
        formUceni1.Show()
        Me.Hide()
    End Sub

    Private Sub ButtonUcit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonUcit.Click
        otevreniUceni()
    End Sub

    Private Sub ButtonPokracovat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPokracovat.Click
        ' The flag is set before otevreniUceni, so the learning form sees it; nothing here clears
        ' it.
        pokracovatVeZkouseni = True
        otevreniUceni()
    End Sub

    Private Sub ButtonSlovnik_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSlovnik.Click
        Dim formSlovnik1 As New FormSlovnik
        formSlovnik1.Show()
    End Sub

    Private Sub ButtonHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonHelp.Click
        Process.Start("winhlp32.exe", " -i  " & 10 & " """ & appPath & "\help.hlp""").Dispose()
    End Sub

    ''' <summary>
    ''' One WAV track for each checked lesson, made by VypalCD in the chosen mode.
    ''' </summary>
    Private Sub ButtonVypalit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonVypalit.Click
        ' SelectedItem is the enum value itself, because DataSource holds the values of
        ' DruhVypalovani.
        Dim druh As DruhVypalovani = ComboBoxDruh.SelectedItem
        Dim vypal As New VypalCD(CheckBoxMP3.Checked, NumericUpDownOpakovatAng.Value, NumericUpDownOpakovatCes.Value, NumericUpDownMeziSlovicky.Value, NumericUpDownMeziDvojici.Value)
        AddHandler vypal.eventAktualniZvuk, AddressOf vypal_eventAktualniZvuk
        vypal.setCilovySoubor(TextBoxCil.Text)

        Dim vytvoreno As String = ""
        ' poradi is the 1-based position among checked lessons; it is passed with the count of
        ' checked lessons.
        Dim poradi As Integer = 0
        For Each i As Integer In CheckedListBoxLekce.CheckedIndices
            poradi += 1
            Dim cislekce As String = tabulkaLekci.Rows(i)("cislekce")
            Dim tabulka As DataTable = zvukyLekce(cislekce, druh)
            tabulka.TableName = cislekce & " " & tabulkaLekci.Rows(i)(1)
            Dim soubory() As String = vypal.VytvorSoubor(tabulka, cislekce, poradi, CheckedListBoxLekce.CheckedIndices.Count, CType(druh, TypWav))
            ' With MP3 checked the first returned name is listed, otherwise the second; both get
            ' ".wav" appended.
            If CheckBoxMP3.Checked Then
                vytvoreno = vytvoreno & soubory(0) & ".wav" & vbCrLf
            Else
                vytvoreno = vytvoreno & soubory(1) & ".wav" & vbCrLf
            End If
        Next
        MsgBox("Vytvořeno:" & vbCrLf & vytvoreno, vbInformation)
    End Sub

    ''' <summary>
    ''' The sound ids of a lesson's words; column 0 is the sound heard first.
    ''' </summary>
    Private Function zvukyLekce(ByVal cislekce As String, ByVal druh As DruhVypalovani) As DataTable
        Dim sloupce As String = "zvukang, " & zvJazyk
        ' Column 0 is zvukang unless the mode is CesAng; then the chosen language's sound comes
        ' first.
        If druh = DruhVypalovani.CesAng Then sloupce = zvJazyk & ", zvukang"

        Dim connection As New OleDb.OleDbConnection(conStr)
        ' OleDb binds "?" by position, so the parameter name does not matter; rows whose English
        ' or chosen-language word is 'blank' are left out.
        Dim command As New OleDb.OleDbCommand("SELECT " & sloupce & " FROM slovicka where ang<>'blank' AND " & jazyk & "<>'blank' and cislekce=?", connection)
        command.Parameters.AddWithValue("?", cislekce)
        Dim adapter As New OleDb.OleDbDataAdapter
        adapter.SelectCommand = command
        Dim tabulka As New DataTable
        ' No Try here, so a database error goes up to ButtonVypalit_Click.
        connection.Open()
        adapter.Fill(tabulka)
        connection.Close()
        Return tabulka
    End Function

    Private Sub vypal_eventAktualniZvuk(ByVal aktualniCislo As Integer, ByVal celkovyPocet As Integer)
        ProgressBarVypal.Maximum = celkovyPocet
        ' Maximum is set first and Value is clamped to it; 12 of 10 shows 10. Refresh repaints at
        ' once because the write loop runs on the UI thread.
        ProgressBarVypal.Value = Math.Min(aktualniCislo, celkovyPocet)
        ProgressBarVypal.Refresh()
    End Sub

End Class
