''' <summary>
''' Builds one spoken vocabulary WAV track from a DataTable of word pairs, converting each word's
''' .tbr audio through mp3player.dll and appending the pieces into numbered chunk files in the
''' scratch folder disk:\smazfdsl\. VytvorSoubor is the entry point: it wipes and recreates that
''' folder, writes an optional intro into chunk 1, then passes the table to one of four layout
''' methods chosen by TypWav. Each layout method appends words, repeats and silence files into
''' chunks 1..N, appends konec.wav to the last chunk, then merges the chunks in order into one
''' target file, raising eventAktualniZvuk over rows*2 progress steps. Repeat counts, gap lengths,
''' formatSouboruMP3 and m_cilovySoubor are instance state read by every layout method, so they must
''' be set before VytvorSoubor runs.
''' </summary>
Public Class VypalCD
    ''' <summary>
    ''' Set only by the five-argument constructor; when True the merged track goes to the drive root
    ''' under the first three characters of the table name, otherwise to m_cilovySoubor under the
    ''' full cleaned name.
    ''' </summary>
    Private formatSouboruMP3 As Boolean = False
    Private m_cilovySoubor As String
    ''' <summary>
    ''' Used as For loop upper bounds, so a value of 0 or less leaves that word out of every pair
    ''' entirely.
    ''' </summary>
    Private m_opakovatAng As Integer = 1, m_opakovatCes As Integer = 1
    ''' <summary>
    ''' Gap lengths in seconds; VlozMezeraMeziSlovicky and VlozMezeraMeziDvojiciSlovicek map only 0
    ''' to 0.5 and the exact steps 1, 1.5 … 5 to their own pause files, and any other value falls to
    ''' pauza2.wav.
    ''' </summary>
    Private m_mezeraMeziSlovicky As Double = 1, m_mezeraMeziDvojiciSlovicek As Double = 2
    ''' <summary>
    ''' The first character of appPath, used as a drive letter; every scratch path and the
    ''' drive-root target are built as disk &amp; ":\...".
    ''' </summary>
    Private disk As String
    ''' <summary>
    ''' During the row pass the first argument runs 1..rows, during the merge it climbs from about
    ''' rows+rows/N to rows*2; the second argument is always rows*2.
    ''' </summary>
    Public Event eventAktualniZvuk(ByVal aktualniCislo As Integer, ByVal celkovyPocet As Integer)

    ''' <summary>
    ''' Ansi makes the runtime pass both paths as ANSI strings, so characters outside the system
    ''' code page may not reach the DLL intact; called through transformace to turn each word's .tbr
    ''' file into a WAV in the scratch folder.
    ''' </summary>
    Private Declare Ansi Function Convert Lib "mp3player.dll" Alias "ConvertMP3ToWAV" (ByVal src As String, ByVal dsc As String) As Integer
    ''' <summary>
    ''' Every output in this class is built by calling this repeatedly with the same destination, so
    ''' the order of calls is the order of audio in the resulting file.
    ''' </summary>
    Private Declare Ansi Function concatenate Lib "mp3player.dll" Alias "ConcatenateWAVFiles" (ByVal src As String, ByVal dsc As String) As Integer


    Public ReadOnly Property CilovySoubor() As String
        Get
            Return m_cilovySoubor
        End Get
    End Property
    Public Property OpakovatAng() As Integer
        Get
            Return m_opakovatAng
        End Get
        Set(ByVal Value As Integer)
            m_opakovatAng = Value

        End Set
    End Property
    Public Property OpakovatCes() As Integer
        Get
            Return m_opakovatCes
        End Get
        Set(ByVal Value As Integer)
            m_opakovatCes = Value

        End Set
    End Property
    Public Property MezeraMeziSlovicky() As Double
        Get
            Return m_mezeraMeziSlovicky
        End Get
        Set(ByVal Value As Double)
            m_mezeraMeziSlovicky = Value

        End Set
    End Property
    Public Property MezeraMeziDvojiciSlovicek() As Double
        Get
            Return m_mezeraMeziDvojiciSlovicek
        End Get
        Set(ByVal Value As Double)
            m_mezeraMeziDvojiciSlovicek = Value

        End Set
    End Property
    ''' <summary>
    ''' Keeps the field defaults: formatSouboruMP3 False, one repeat of each word, gaps of 1 and 2
    ''' seconds; appPath must hold at least one character or Substring throws.
    ''' </summary>
    Sub New()
        disk = appPath.Substring(0, 1)
    End Sub
    ''' <summary>
    ''' Sets every option in one step; this is the only way to turn formatSouboruMP3 on.
    ''' </summary>
    Sub New(ByVal formatSouboru As Boolean, ByVal OpakAng As Integer, ByVal OpakCes As Integer, ByVal MezeraMeziSlov As Double, ByVal MezeraMeziDvojiciSlov As Double)
        m_opakovatAng = OpakAng
        m_opakovatCes = OpakCes
        m_mezeraMeziSlovicky = MezeraMeziSlov
        m_mezeraMeziDvojiciSlovicek = MezeraMeziDvojiciSlov
        formatSouboruMP3 = formatSouboru
        disk = appPath.Substring(0, 1)
    End Sub
    Public Function setCilovySoubor(ByVal soubor As String) As Boolean
        ' File.Exists is False for a directory, so an existing folder is accepted. The value is
        ' later used as the folder the track is written into. If a file of that name exists, the
        ' user is told, the previous target stays unchanged and the result is False.
        If System.IO.File.Exists(soubor) Then
            MsgBox("V tomto adresáři se již nachízí soubor: " & soubor & ". To neni přípustné. Proto soubor nebude vytvořen.", MsgBoxStyle.Critical, "www.vyrobce.example")
            Return False
        Else
            m_cilovySoubor = soubor
            Return True
        End If
    End Function
    ''' <summary>
    ''' Walks the files in appPath/lekce/000/ with the VB Dir function and returns the first whose
    ''' first three characters equal adr, or the marker "unset"; the result is untyped and therefore
    ''' Object.
    ''' </summary>
    Private Function getTitulekCd(ByVal adr As String)
        Dim soubor As String
        Dim adresa As String
        adresa = appPath & "/lekce/000/"
        soubor = Dir(adresa, FileAttribute.Normal)
        ' Dir() with no argument continues the same listing and returns "" when it is exhausted;
        ' any other Dir call made meanwhile would restart that shared listing, and a file name
        ' shorter than three characters makes Substring throw.
        Do Until soubor = ""
            If soubor.Substring(0, 3) = adr Then
                Return soubor
            End If
            soubor = Dir()
        Loop
        Return "unset"
    End Function
    ''' <summary>
    ''' Order matters: the scratch folder is reset first, the intro is written into chunk 1, and
    ''' only then does a layout method append the pairs; the returned array holds the drive-root
    ''' stem and the m_cilovySoubor stem, both without extension.
    ''' </summary>
    Public Function VytvorSoubor(ByVal table As DataTable, ByVal adr As String, ByVal aktualniCisloLekce As Integer, ByVal celkovyPocetLekci As Integer, ByVal TypWav As TypWav) As String()
        Dim soubory(2) As String
        ' Must come first: it deletes the whole scratch folder, so chunk files from an earlier
        ' lesson cannot carry over, and it creates the adr subfolder that transformace writes
        ' into.
        overeniExistenceAdresare(adr)
        Dim titulek As String = getTitulekCd(adr)
        If titulek <> "unset" Then
            ' The title file and zacatek.wav go into chunk 1, which the first row also appends to,
            ' so the intro plays before the first pair; without a matching title file there is no
            ' intro.
            zretezitSoubory(appPath & "/lekce/000/" & titulek, disk & ":\smazfdsl\" & 1 & ".wav")
            zretezitSoubory(appPath & "/lekce/000/" & "zacatek.wav", disk & ":\smazfdsl\" & 1 & ".wav")
        End If
        ' A TypWav value matched by no Case leaves soubory as three Nothing entries.
        Select Case TypWav
            Case TypWav.CeskoAnglicky
                soubory = CeskoAnglicky(table, adr)
            Case TypWav.AnglickoCesko
                soubory = AnglickoCesky(table, adr)
            Case TypWav.CeskoAnglickyCesko
                soubory = CeskoAnglickoCesko(table, adr)
            Case TypWav.Test
                soubory = test(table, adr)
        End Select
        Return soubory
    End Function
    ''' <summary>
    ''' Per row: column 0 m_opakovatCes times, each followed by a word gap, then column 1
    ''' m_opakovatAng times with gaps only between its repeats, then one pair gap; with both counts
    ''' 2 that gives A, gap, A, gap, B, gap, B, pair gap.
    ''' </summary>
    Private Function CeskoAnglicky(ByVal table As DataTable, ByVal adr As String) As String()
        Dim result(2) As String
        ' Rows are grouped about ten to a group: krok is at least 1 and temp grows whenever i is a
        ' multiple of krok, so 25 rows give krok 2 and chunks 1..13, while 5 rows give one chunk
        ' per row.
        Dim krok As Integer = table.Rows.Count \ 10
        If krok = 0 Then krok = 1
        Dim temp As Integer
        Dim nazev As String
        temp = 0

        ' With no rows temp stays 0, konec.wav lands in 0.wav, the merge loop runs zero times and
        ' both result entries stay Nothing.
        For i = 0 To table.Rows.Count - 1
            If i Mod krok = 0 Then
                temp += 1
            End If
            ' Both words of the row are converted once, even when they are repeated below, into
            ' the adr subfolder created by overeniExistenceAdresare.
            transformace(appPath & "/lekce/" & adr & "\" & table.Rows(i)(0) & ".tbr", disk & ":\smazfdsl\" & adr & "\" & table.Rows(i)(0) & ".wav")
            transformace(appPath & "/lekce/" & adr & "\" & table.Rows(i)(1) & ".tbr", disk & ":\smazfdsl\" & adr & "\" & table.Rows(i)(1) & ".wav")
            For j = 1 To m_opakovatCes
                zretezitSoubory(disk & ":\smazfdsl\" & adr & "\" & table.Rows(i)(0) & ".wav", disk & ":\smazfdsl\" & temp & ".wav")
                VlozMezeraMeziSlovicky(temp)
            Next
            For j = 1 To m_opakovatAng
                zretezitSoubory(disk & ":\smazfdsl\" & adr & "\" & table.Rows(i)(1) & ".wav", disk & ":\smazfdsl\" & temp & ".wav")
                If j <> m_opakovatAng Then
                    VlozMezeraMeziSlovicky(temp)
                End If
            Next
            VlozMezeraMeziDvojiciSlovicek(temp)
            ' First half of the progress range: row i+1 out of rows*2.
            RaiseEvent eventAktualniZvuk(i + 1, table.Rows.Count * 2)
        Next
        ' The closing sound is appended to the last chunk, so it ends the track.
        zretezitSoubory(appPath & "/lekce/000/" & "konec.wav", disk & ":\smazfdsl\" & temp & ".wav")
        nazev = table.TableName
        ' ?, /, \, the double quote, :, *, |, < and > become spaces before the name is used as a
        ' file name.
        nazev = nazev.Replace("?", " ")
        nazev = nazev.Replace("/", " ")
        nazev = nazev.Replace("\", " ")
        nazev = nazev.Replace("""", " ")
        nazev = nazev.Replace(":", " ").Replace("*", " ").Replace("|", " ").Replace("<", " ").Replace(">", " ")
        ' Either branch builds the target by appending chunks 1..temp in ascending order; only the
        ' target path differs.
        If formatSouboruMP3 = True Then
            Dim k As Integer
            ' The old target is deleted first because the merge only adds onto the destination; a
            ' table name shorter than three characters makes Substring throw.
            If System.IO.File.Exists(disk & ":\" & nazev.Substring(0, 3) & ".wav") Then System.IO.File.Delete(disk & ":\" & nazev.Substring(0, 3) & ".wav")
            For k = 1 To temp
                zretezitSoubory(disk & ":\smazfdsl\" & k & ".wav", disk & ":\" & nazev.Substring(0, 3) & ".wav")
                ' Second half of the progress range; k/temp is a Double converted to Integer, so
                ' with 25 rows and 13 chunks, k=1 gives 25+25/13 = 26.92, reported as 27, and k=13
                ' gives exactly 50.
                RaiseEvent eventAktualniZvuk(table.Rows.Count + table.Rows.Count * (k / temp), table.Rows.Count * 2)
                ' Rewritten with the same values on each pass, so the loop must run at least once
                ' for the entries to be set.
                result(0) = disk & ":\" & nazev.Substring(0, 3)

                result(1) = m_cilovySoubor & "\" & nazev
            Next
        Else

            Dim k As Integer
            If System.IO.File.Exists(m_cilovySoubor & "\" & nazev & ".wav") Then System.IO.File.Delete(m_cilovySoubor & "\" & nazev & ".wav")
            For k = 1 To temp
                zretezitSoubory(disk & ":\smazfdsl\" & k & ".wav", m_cilovySoubor & "\" & nazev & ".wav")
                RaiseEvent eventAktualniZvuk(table.Rows.Count + table.Rows.Count * (k / temp), table.Rows.Count * 2)
                result(0) = disk & ":\" & nazev.Substring(0, 3)

                result(1) = m_cilovySoubor & "\" & nazev
            Next
        End If
        Return result

    End Function
    ''' <summary>
    ''' Same chunking, merge and progress as CeskoAnglicky, but column 0 is repeated m_opakovatAng
    ''' times and column 1 m_opakovatCes times.
    ''' </summary>
    Private Function AnglickoCesky(ByVal table As DataTable, ByVal adr As String) As String()
        Dim result(2) As String
        Dim krok As Integer = table.Rows.Count \ 10
        If krok = 0 Then krok = 1
        Dim temp As Integer
        Dim nazev As String
        temp = 0
        For i = 0 To table.Rows.Count - 1
            If i Mod krok = 0 Then
                temp += 1
            End If
            transformace(appPath & "/lekce/" & adr & "\" & table.Rows(i)(0) & ".tbr", disk & ":\smazfdsl\" & adr & "\" & table.Rows(i)(0) & ".wav")
            transformace(appPath & "/lekce/" & adr & "\" & table.Rows(i)(1) & ".tbr", disk & ":\smazfdsl\" & adr & "\" & table.Rows(i)(1) & ".wav")
            For j = 1 To m_opakovatAng
                zretezitSoubory(disk & ":\smazfdsl\" & adr & "\" & table.Rows(i)(0) & ".wav", disk & ":\smazfdsl\" & temp & ".wav")
                VlozMezeraMeziSlovicky(temp)
            Next
            For j = 1 To m_opakovatCes
                zretezitSoubory(disk & ":\smazfdsl\" & adr & "\" & table.Rows(i)(1) & ".wav", disk & ":\smazfdsl\" & temp & ".wav")
                If j <> m_opakovatCes Then
                    VlozMezeraMeziSlovicky(temp)
                End If
            Next
            VlozMezeraMeziDvojiciSlovicek(temp)
            RaiseEvent eventAktualniZvuk(i + 1, table.Rows.Count * 2)
        Next
        zretezitSoubory(appPath & "/lekce/000/" & "konec.wav", disk & ":\smazfdsl\" & temp & ".wav")
        nazev = table.TableName
        nazev = nazev.Replace("?", " ")
        nazev = nazev.Replace("/", " ")
        nazev = nazev.Replace("\", " ")
        nazev = nazev.Replace("""", " ")
        nazev = nazev.Replace(":", " ").Replace("*", " ").Replace("|", " ").Replace("<", " ").Replace(">", " ")
        ' Here the result entries are set after the merge loop, so they are filled even when temp
        ' is 0.
        If formatSouboruMP3 = True Then
            Dim k As Integer
            If System.IO.File.Exists(disk & ":\" & nazev.Substring(0, 3) & ".wav") Then System.IO.File.Delete(disk & ":\" & nazev.Substring(0, 3) & ".wav")
            For k = 1 To temp
                zretezitSoubory(disk & ":\smazfdsl\" & k & ".wav", disk & ":\" & nazev.Substring(0, 3) & ".wav")
                RaiseEvent eventAktualniZvuk(table.Rows.Count + table.Rows.Count * (k / temp), table.Rows.Count * 2)
            Next
            result(0) = disk & ":\" & nazev.Substring(0, 3)

            result(1) = m_cilovySoubor & "\" & nazev

        Else

            Dim k As Integer
            If System.IO.File.Exists(m_cilovySoubor & "\" & nazev & ".wav") Then System.IO.File.Delete(m_cilovySoubor & "\" & nazev & ".wav")
            For k = 1 To temp
                zretezitSoubory(disk & ":\smazfdsl\" & k & ".wav", m_cilovySoubor & "\" & nazev & ".wav")
                RaiseEvent eventAktualniZvuk(table.Rows.Count + table.Rows.Count * (k / temp), table.Rows.Count * 2)
            Next
            result(0) = disk & ":\" & nazev.Substring(0, 3)

            result(1) = m_cilovySoubor & "\" & nazev
        End If
        Return result
    End Function
    ''' <summary>
    ''' Per row: column 0 m_opakovatAng times, column 1 m_opakovatCes times, then column 0 again
    ''' m_opakovatAng times, then the pair gap; with all counts 1 that gives A, gap, B, gap, A, pair
    ''' gap.
    ''' </summary>
    Private Function CeskoAnglickoCesko(ByVal table As DataTable, ByVal adr As String) As String()
        Dim result(2) As String
        Dim krok As Integer = table.Rows.Count \ 10
        If krok = 0 Then krok = 1
        Dim temp As Integer
        Dim nazev As String
        temp = 0
        Dim j As Integer

        For i = 0 To table.Rows.Count - 1
            If i Mod krok = 0 Then
                temp += 1
            End If
            transformace(appPath & "/lekce/" & adr & "\" & table.Rows(i)(0) & ".tbr", disk & ":\smazfdsl\" & adr & "\" & table.Rows(i)(0) & ".wav")
            transformace(appPath & "/lekce/" & adr & "\" & table.Rows(i)(1) & ".tbr", disk & ":\smazfdsl\" & adr & "\" & table.Rows(i)(1) & ".wav")
            For j = 1 To m_opakovatAng
                zretezitSoubory(disk & ":\smazfdsl\" & adr & "\" & table.Rows(i)(0) & ".wav", disk & ":\smazfdsl\" & temp & ".wav")
                VlozMezeraMeziSlovicky(temp)
            Next
            For j = 1 To m_opakovatCes
                zretezitSoubory(disk & ":\smazfdsl\" & adr & "\" & table.Rows(i)(1) & ".wav", disk & ":\smazfdsl\" & temp & ".wav")
                ' Unlike the other layouts, every column 1 repeat is followed by a gap, because
                ' column 0 plays again after it.
                VlozMezeraMeziSlovicky(temp)
            Next
            For j = 1 To m_opakovatAng
                zretezitSoubory(disk & ":\smazfdsl\" & adr & "\" & table.Rows(i)(0) & ".wav", disk & ":\smazfdsl\" & temp & ".wav")
                If j <> m_opakovatAng Then
                    VlozMezeraMeziSlovicky(temp)
                End If
            Next
            VlozMezeraMeziDvojiciSlovicek(temp)
            RaiseEvent eventAktualniZvuk(i + 1, table.Rows.Count * 2)
        Next
        zretezitSoubory(appPath & "/lekce/000/" & "konec.wav", disk & ":\smazfdsl\" & temp & ".wav")
        nazev = table.TableName
        nazev = nazev.Replace("?", " ")
        nazev = nazev.Replace("/", " ")
        nazev = nazev.Replace("\", " ")
        nazev = nazev.Replace("""", " ")
        nazev = nazev.Replace(":", " ").Replace("*", " ").Replace("|", " ").Replace("<", " ").Replace(">", " ")
        If formatSouboruMP3 = True Then
            Dim i As Integer
            If System.IO.File.Exists(disk & ":\" & nazev.Substring(0, 3) & ".wav") Then System.IO.File.Delete(disk & ":\" & nazev.Substring(0, 3) & ".wav")
            For i = 1 To temp
                zretezitSoubory(disk & ":\smazfdsl\" & i & ".wav", disk & ":\" & nazev.Substring(0, 3) & ".wav")
                RaiseEvent eventAktualniZvuk(table.Rows.Count + table.Rows.Count * (i / temp), table.Rows.Count * 2)
            Next
            result(0) = disk & ":\" & nazev.Substring(0, 3)

            result(1) = m_cilovySoubor & "\" & nazev

        Else

            Dim i As Integer
            If System.IO.File.Exists(m_cilovySoubor & "\" & nazev & ".wav") Then System.IO.File.Delete(m_cilovySoubor & "\" & nazev & ".wav")
            For i = 1 To temp
                zretezitSoubory(disk & ":\smazfdsl\" & i & ".wav", m_cilovySoubor & "\" & nazev & ".wav")
                RaiseEvent eventAktualniZvuk(table.Rows.Count + table.Rows.Count * (i / temp), table.Rows.Count * 2)
            Next
            result(0) = disk & ":\" & nazev.Substring(0, 3)

            result(1) = m_cilovySoubor & "\" & nazev
        End If
        Return result
    End Function
    ''' <summary>
    ''' Only column 0 is converted and played, m_opakovatAng times per row; column 1 is never read,
    ''' so the track holds prompts without answers.
    ''' </summary>
    Private Function test(ByVal table As DataTable, ByVal adr As String) As String()
        Dim result(2) As String
        Dim krok As Integer = table.Rows.Count \ 10
        If krok = 0 Then krok = 1
        Dim temp As Integer
        Dim nazev As String
        Dim nastavenaMezera As Double = m_mezeraMeziSlovicky
        temp = 0
        For i = 0 To table.Rows.Count - 1
            If i Mod krok = 0 Then
                temp += 1
            End If
            transformace(appPath & "/lekce/" & adr & "\" & table.Rows(i)(0) & ".tbr", disk & ":\smazfdsl\" & adr & "\" & table.Rows(i)(0) & ".wav")
            For j = 1 To m_opakovatAng
                zretezitSoubory(disk & ":\smazfdsl\" & adr & "\" & table.Rows(i)(0) & ".wav", disk & ":\smazfdsl\" & temp & ".wav")
                If j <> m_opakovatAng Then
                    ' The gap between repeats is forced to 1, and after each repeat the field is
                    ' set back to the configured gap. The MezeraMeziSlovicky setting is therefore
                    ' ignored here, but kept for later tracks.
                    m_mezeraMeziSlovicky = 1 'zmena
                    VlozMezeraMeziSlovicky(temp)
                End If
                m_mezeraMeziSlovicky = nastavenaMezera
            Next
            ' The pair gap still closes each row, so consecutive prompts are separated by
            ' m_mezeraMeziDvojiciSlovicek.
            VlozMezeraMeziDvojiciSlovicek(temp)
            RaiseEvent eventAktualniZvuk(i + 1, table.Rows.Count * 2)
        Next
        zretezitSoubory(appPath & "/lekce/000/" & "konec.wav", disk & ":\smazfdsl\" & temp & ".wav")
        nazev = table.TableName
        nazev = nazev.Replace("?", " ")
        nazev = nazev.Replace("/", " ")
        nazev = nazev.Replace("\", " ")
        nazev = nazev.Replace("""", " ")
        nazev = nazev.Replace(":", " ").Replace("*", " ").Replace("|", " ").Replace("<", " ").Replace(">", " ")
        If formatSouboruMP3 = True Then
            Dim i As Integer
            If System.IO.File.Exists(disk & ":\" & nazev.Substring(0, 3) & ".wav") Then System.IO.File.Delete(disk & ":\" & nazev.Substring(0, 3) & ".wav")
            For i = 1 To temp
                zretezitSoubory(disk & ":\smazfdsl\" & i & ".wav", disk & ":\" & nazev.Substring(0, 3) & ".wav")
                RaiseEvent eventAktualniZvuk(table.Rows.Count + table.Rows.Count * (i / temp), table.Rows.Count * 2)
            Next
            result(0) = disk & ":\" & nazev.Substring(0, 3)

            result(1) = m_cilovySoubor & "\" & nazev

        Else

            Dim i As Integer
            If System.IO.File.Exists(m_cilovySoubor & "\" & nazev & ".wav") Then System.IO.File.Delete(m_cilovySoubor & "\" & nazev & ".wav")
            For i = 1 To temp
                zretezitSoubory(disk & ":\smazfdsl\" & i & ".wav", m_cilovySoubor & "\" & nazev & ".wav")
                RaiseEvent eventAktualniZvuk(table.Rows.Count + table.Rows.Count * (i / temp), table.Rows.Count * 2)

            Next
            result(0) = disk & ":\" & nazev.Substring(0, 3)

            result(1) = m_cilovySoubor & "\" & nazev
        End If
        Return result
    End Function
    ''' <summary>
    ''' The recursive delete removes chunk files and word WAVs left by any earlier run;
    ''' CreateDirectory also recreates the smazfdsl parent, and a locked file inside makes Delete
    ''' throw IOException.
    ''' </summary>
    Private Sub overeniExistenceAdresare(ByVal adr As String)
        If System.IO.Directory.Exists(disk & ":\smazfdsl\") Then
            System.IO.Directory.Delete(disk & ":\smazfdsl\", True)
            System.IO.Directory.CreateDirectory(disk & ":\smazfdsl\" & adr)
        Else
            System.IO.Directory.CreateDirectory(disk & ":\smazfdsl\" & adr)
        End If
    End Sub
    ''' <summary>
    ''' Thin wrappers over the DLL calls; they add no checks and pass its Integer result back
    ''' unchanged.
    ''' </summary>
    Private Function zretezitSoubory(ByVal srcFile As String, ByVal dscFile As String) As Integer
        Return concatenate(srcFile, dscFile)
    End Function
    Private Function transformace(ByVal srcFile As String, ByVal dscFile As String) As Integer
        Return Convert(srcFile, dscFile)
    End Function
    ''' <summary>
    ''' Appends one silence file to chunk temp according to m_mezeraMeziSlovicky; the function has
    ''' no As clause, so it returns the DLL result as Object.
    ''' </summary>
    Private Function VlozMezeraMeziSlovicky(ByVal temp As Integer)
        Select Case Me.m_mezeraMeziSlovicky
            ' Case 0 To 0.5 is an inclusive range, while the other cases need an exact Double
            ' match: 0.3 selects pauza05.wav, 1.5 selects pauza15.wav, and 0.7, 1.2, 6 or a
            ' negative value fall to Case Else.
            Case 0 To 0.5
                Return concatenate(appPath & "\mez\pauza05.wav", disk & ":\smazfdsl\" & temp & ".wav")
            Case 1
                Return concatenate(appPath & "\mez\pauza1.wav", disk & ":\smazfdsl\" & temp & ".wav")
            Case 1.5
                Return concatenate(appPath & "\mez\pauza15.wav", disk & ":\smazfdsl\" & temp & ".wav")
            Case 2
                Return concatenate(appPath & "\mez\pauza2.wav", disk & ":\smazfdsl\" & temp & ".wav")
            Case 2.5
                Return concatenate(appPath & "\mez\pauza25.wav", disk & ":\smazfdsl\" & temp & ".wav")
            Case 3
                Return concatenate(appPath & "\mez\pauza3.wav", disk & ":\smazfdsl\" & temp & ".wav")
            Case 3.5
                Return concatenate(appPath & "\mez\pauza35.wav", disk & ":\smazfdsl\" & temp & ".wav")
            Case 4
                Return concatenate(appPath & "\mez\pauza4.wav", disk & ":\smazfdsl\" & temp & ".wav")
            Case 4.5
                Return concatenate(appPath & "\mez\pauza45.wav", disk & ":\smazfdsl\" & temp & ".wav")
            Case 5
                Return concatenate(appPath & "\mez\pauza5.wav", disk & ":\smazfdsl\" & temp & ".wav")
            Case Else
                'k další mezeře je povinně o 1 sekunda navíc
                Return concatenate(appPath & "\mez\pauza2.wav", disk & ":\smazfdsl\" & temp & ".wav")
        End Select
    End Function
    ''' <summary>
    ''' The same table applied to m_mezeraMeziDvojiciSlovicek; the default of 2 selects pauza2.wav.
    ''' </summary>
    Private Function VlozMezeraMeziDvojiciSlovicek(ByVal temp As Integer) As Integer
        Select Case Me.m_mezeraMeziDvojiciSlovicek
            Case 0 To 0.5
                Return concatenate(appPath & "\mez\pauza05.wav", disk & ":\smazfdsl\" & temp & ".wav")
            Case 1
                Return concatenate(appPath & "\mez\pauza1.wav", disk & ":\smazfdsl\" & temp & ".wav")
            Case 1.5
                Return concatenate(appPath & "\mez\pauza15.wav", disk & ":\smazfdsl\" & temp & ".wav")
            Case 2
                Return concatenate(appPath & "\mez\pauza2.wav", disk & ":\smazfdsl\" & temp & ".wav")
            Case 2.5
                Return concatenate(appPath & "\mez\pauza25.wav", disk & ":\smazfdsl\" & temp & ".wav")
            Case 3
                Return concatenate(appPath & "\mez\pauza3.wav", disk & ":\smazfdsl\" & temp & ".wav")
            Case 3.5
                Return concatenate(appPath & "\mez\pauza35.wav", disk & ":\smazfdsl\" & temp & ".wav")
            Case 4
                Return concatenate(appPath & "\mez\pauza4.wav", disk & ":\smazfdsl\" & temp & ".wav")
            Case 4.5
                Return concatenate(appPath & "\mez\pauza45.wav", disk & ":\smazfdsl\" & temp & ".wav")
            Case 5
                Return concatenate(appPath & "\mez\pauza5.wav", disk & ":\smazfdsl\" & temp & ".wav")
            Case Else
                'k další mezeře je povinně o 1 sekunda navíc
                Return concatenate(appPath & "\mez\pauza2.wav", disk & ":\smazfdsl\" & temp & ".wav")
        End Select
    End Function
End Class
