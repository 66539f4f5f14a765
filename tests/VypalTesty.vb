Imports System.IO

Public Class VypalTesty

    ''' <summary>
    ''' Bytes of sound in a WAV with its plain 44-byte header.
    ''' </summary>
    Private Function Data(ByVal soubor As String) As Long
        ' A 1044-byte file counts as 1000 bytes of sound.
        Return FileLen(soubor) - 44
    End Function

    ''' <summary>
    ''' Title, zacatek.wav and konec.wav of lesson 003, which every track holds.
    ''' </summary>
    Private Function Ramec() As Long
        ' Every expected track length starts from these three clips, and the per-pair terms are
        ' added on top.
        Return Data(appPath & "/lekce/000/003 Cisla.wav") + Data(appPath & "/lekce/000/zacatek.wav") + Data(appPath & "/lekce/000/konec.wav")
    End Function

    Private Function Slovo(ByVal id As String) As Long
        Return Data("/:/smazfdsl/003/" & id & ".wav")
    End Function

    Private Function Pauza(ByVal nazev As String) As Long
        Return Data(appPath & "/mez/pauza" & nazev & ".wav")
    End Function

    Private Function Lekce3() As DataTable
        ' The table holds only the two sound-name columns that the track builder reads, one row
        ' per word pair.
        Dim tabulka As New DataTable("003 Čísla")
        tabulka.Columns.Add("zvukang")
        tabulka.Columns.Add("zvukces")
        tabulka.Rows.Add("a0031", "c0031")
        tabulka.Rows.Add("a0032", "c0032")
        Return tabulka
    End Function

    <Fact>
    Sub KazdyDruhSloziStopuVPoradiSveFunkce()
        Dim menu = OtevriMenu()
        menu.CheckedListBoxLekce.SetItemChecked(2, True)
        menu.NumericUpDownOpakovatAng.Value = 2
        menu.NumericUpDownOpakovatCes.Value = 3
        menu.NumericUpDownMeziSlovicky.Value = 1.5D
        menu.NumericUpDownMeziDvojici.Value = 0.5D
        ' The 1.5 and 0.5 values in the two gap fields pick the pauza15 and pauza05 clips.
        Dim s As Long = Pauza("15"), d As Long = Pauza("05")

        ' Each run makes the same file again, so it also shows that no run appends to the last.
        For Each druh As DruhVypalovani In [Enum].GetValues(GetType(DruhVypalovani))
            menu.ComboBoxDruh.SelectedItem = druh
            ZavriZpravy(Sub() Klik(menu.ButtonVypalit))
            Dim ocekavano As Long = Ramec()
            For Each i In {"1", "2"}
                ' Test mode converts only column 0.
                Dim p As Long = Slovo("a003" & i), q As Long = If(druh = DruhVypalovani.Test, 0, Slovo("c003" & i))
                Select Case druh
                    Case DruhVypalovani.AngCes
                        ' With p = 1000, q = 800 and s = 50, a pair adds 3150 + 1600 + 50 + d.
                        ocekavano += 3 * (p + s) + 2 * q + s + d
                    Case DruhVypalovani.CesAng
                        ocekavano += 2 * (q + s) + 3 * p + 2 * s + d
                    Case DruhVypalovani.AngCesAng
                        ocekavano += 2 * (p + s) + 3 * (q + s) + 2 * p + s + d
                    Case DruhVypalovani.Test
                        ' Test mode keeps two copies of the first word and puts the pauza1 clip
                        ' between pairs.
                        ocekavano += 2 * p + Pauza("1") + d
                End Select
            Next
            Assert.Equal(ocekavano, Data(appPath & "/003 Čísla.wav"))
        Next
    End Sub

    <Fact>
    Sub MezeraMimoSeznamBerePauzu2()
        KopieDat()
        ' The last two arguments are 0.75, and the expected length puts two pauza2 clips into each
        ' word pair instead.
        Dim vypal As New VypalCD(False, 1, 1, 0.75, 0.75)
        vypal.setCilovySoubor(appPath)
        vypal.VytvorSoubor(Lekce3(), "003", 1, 1, TypWav.AnglickoCesko)
        Dim ocekavano As Long = Ramec()
        For Each i In {"1", "2"}
            ocekavano += Slovo("a003" & i) + Slovo("c003" & i) + 2 * Pauza("2")
        Next
        Assert.Equal(ocekavano, Data(appPath & "/003 Čísla.wav"))
    End Sub

    <Fact>
    Sub FormatMP3NechaWavVKoreniDiskuAVratiObeJmena()
        KopieDat()
        Dim vypal As New VypalCD(True, 1, 1, 1, 1)
        vypal.setCilovySoubor(appPath)
        Dim soubory = vypal.VytvorSoubor(Lekce3(), "003", 1, 1, TypWav.Test)
        ' Both returned names come without the .wav extension, the first on the disk root and the
        ' second in the program folder.
        Assert.Equal("/:\003", soubory(0))
        Assert.Equal(appPath & "\003 Čísla", soubory(1))
        Dim delka As Long = FileLen("/:/003.wav")
        ' A second build must give the same length, which shows the root file is rewritten and not
        ' appended to.
        vypal.VytvorSoubor(Lekce3(), "003", 1, 1, TypWav.Test)
        Assert.Equal(delka, FileLen("/:/003.wav"))
        ' In MP3 mode no WAV is left in the program folder.
        Assert.False(File.Exists(appPath & "/003 Čísla.wav"))
    End Sub

End Class
