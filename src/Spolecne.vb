''' <summary>
''' Settings chosen in FormMenu and read by FormUceni, FormSlovnik and VypalCD.
''' </summary>
Public Module Spolecne

    ''' <summary>
    ''' The program's own folder; the database, lekce and mez lie in it.
    ''' </summary>
    Public appPath As String = Application.StartupPath

    Public ReadOnly Property conStr() As String
        Get
            Return "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & appPath & "\DoUcha.mdb"
        End Get
    End Property

    'jazyk je sloupec se slovíčkem, zobrazJazyk jeho název, zvJazyk sloupec se zvukem
    Public jazyk As String = "ces"
    Public zobrazJazyk As String = "Čeština"
    Public zvJazyk As String = "zvukces"

    ''' <summary>
    ''' True: the foreign word is the question.
    ''' </summary>
    Public poradiJazyk As Boolean = True
    Public zamichat As Boolean = False
    ''' <summary>
    ''' cislekce of the lessons checked in the menu.
    ''' </summary>
    Public vybralLekce As New Collection
    Public pokracovatVeZkouseni As Boolean = False
    ''' <summary>
    ''' Gaps in seconds.
    ''' </summary>
    Public meziSlovicky As Double = 2.5
    Public meziDvojici As Double = 2.5

    'pocitadla kliknuti na popisky ve FormUceni a zda posledni pravy klik nastavil kurzivu
    Public kliknutiOtazka As Integer
    Public kliknutiOdpoved As Integer
    Public kurzivaOtazka As Boolean
    Public kurzivaOdpoved As Boolean

    ''' <summary>
    ''' Adds the numbers 1 to pocet to kolekce in a random order, each once.
    ''' </summary>
    Public Sub ZamichaniZaznamu(ByVal pocet As Integer, ByVal kolekce As Collection)
        Dim cisla As New List(Of Integer)
        For i = 1 To pocet
            cisla.Add(i)
        Next
        Randomize()
        Do While cisla.Count > 0
            Dim j As Integer = Int(Rnd() * cisla.Count)
            kolekce.Add(cisla(j))
            cisla.RemoveAt(j)
        Loop
    End Sub

End Module
