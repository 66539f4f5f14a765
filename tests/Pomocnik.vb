Imports System.IO
Imports System.Reflection

''' <summary>
''' Shared by the tests: a fresh copy of the sample data, events raised on controls and timers,
''' and message boxes closed as they open.
''' </summary>
Module Pomocnik

    ''' <summary>
    ''' Copies the database, lekce and mez from beside DoUcha.exe into a new folder, makes it
    ''' appPath and puts the menu's settings back to their defaults.
    ''' </summary>
    Function KopieDat() As String
        Dim vzor As String = Path.GetDirectoryName(GetType(FormMenu).Assembly.Location)
        Dim cil As String = Path.Combine(Path.GetTempPath(), "doucha-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(cil)
        File.Copy(Path.Combine(vzor, "DoUcha.mdb"), Path.Combine(cil, "DoUcha.mdb"))
        FileIO.FileSystem.CopyDirectory(Path.Combine(vzor, "lekce"), Path.Combine(cil, "lekce"))
        FileIO.FileSystem.CopyDirectory(Path.Combine(vzor, "mez"), Path.Combine(cil, "mez"))
        appPath = cil
        Environment.CurrentDirectory = cil
        jazyk = "ces" : zobrazJazyk = "Čeština" : zvJazyk = "zvukces"
        poradiJazyk = True : zamichat = False : pokracovatVeZkouseni = False
        vybralLekce.Clear()
        Return cil
    End Function

    ''' <summary>
    ''' Raises an event of a control through its protected On... method, as a click or the mouse would.
    ''' </summary>
    Sub Udalost(ByVal prvek As Control, ByVal metoda As String, Optional ByVal e As EventArgs = Nothing)
        If e Is Nothing Then e = EventArgs.Empty
        Dim m As MethodInfo = prvek.GetType().GetMethod(metoda, BindingFlags.NonPublic Or BindingFlags.Instance)
        m.Invoke(prvek, New Object() {e})
    End Sub

    Sub Klik(ByVal prvek As Control)
        Udalost(prvek, "OnClick")
    End Sub

    Sub Tik(ByVal casovac As Timer)
        GetType(Timer).GetMethod("OnTick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(casovac, New Object() {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' A private field of the screen, such as its counters.
    ''' </summary>
    Function Pole(ByVal objekt As Object, ByVal nazev As String) As Object
        Return objekt.GetType().GetField(nazev, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(objekt)
    End Function

    Sub Mys(ByVal prvek As Control, ByVal tlacitko As MouseButtons)
        Udalost(prvek, "OnMouseDown", New MouseEventArgs(tlacitko, 1, 5, 5, 0))
    End Sub

    ''' <summary>
    ''' Runs akce, closing every message box (or input box, answered with odpoved) that it opens;
    ''' returns how many were closed.
    ''' </summary>
    Function ZavriZpravy(ByVal akce As Action, Optional ByVal odpoved As String = Nothing) As Integer
        Dim zavrene As New HashSet(Of Form)
        Dim casovac As New Timer With {.Interval = 100}
        AddHandler casovac.Tick, Sub()
                                     For Each okno As Form In Application.OpenForms.Cast(Of Form).ToList()
                                         If Not okno.Modal OrElse Not zavrene.Add(okno) Then Continue For
                                         Dim pole = okno.Controls.OfType(Of TextBox)().FirstOrDefault()
                                         If pole IsNot Nothing Then pole.Text = odpoved
                                         okno.DialogResult = DialogResult.OK
                                     Next
                                 End Sub
        casovac.Start()
        Try
            akce()
        Finally
            casovac.Stop()
        End Try
        Return zavrene.Count
    End Function

    Function OtevriMenu() As FormMenu
        KopieDat()
        Dim menu As New FormMenu
        menu.Show()
        Return menu
    End Function

    ''' <summary>
    ''' The learning screen opened from a new menu with the given lessons checked.
    ''' </summary>
    Function OtevriUceni(ByVal ParamArray lekce() As Integer) As FormUceni
        Dim menu = OtevriMenu()
        For Each i In lekce
            menu.CheckedListBoxLekce.SetItemChecked(i, True)
        Next
        Klik(menu.ButtonUcit)
        Return Formular(Of FormUceni)()
    End Function

    Function Dotaz(ByVal sql As String) As String()
        Dim vysledek As New List(Of String)
        Using spojeni As New Odbc.OdbcConnection("Driver=SQLite3;Database=" & appPath & "/DoUcha.mdb")
            spojeni.Open()
            Dim ctenar = New Odbc.OdbcCommand(sql, spojeni).ExecuteReader()
            Do While ctenar.Read()
                vysledek.Add(ctenar(0).ToString())
            Loop
        End Using
        Return vysledek.ToArray()
    End Function

    Function Formular(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T)().LastOrDefault()
    End Function

End Module
