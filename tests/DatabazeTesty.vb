''' <summary>
''' Checks that FormUceni.otevreniDB loads the words of the checked lessons only, and that a
''' database error makes it show one message and return False.
''' </summary>
Public Class DatabazeTesty

    <Fact>
    Sub DveLekceNactouJenSvaSlovickaBezBlank()
        KopieDat()
        vybralLekce.Add("001")
        vybralLekce.Add("003")
        Dim uceni As New FormUceni
        Assert.True(uceni.otevreniDB())
        Dim sada As DataSet = Pole(uceni, "SetZkouseni")
        Assert.Equal({"dog", "cat", "horse", "one", "two"}, sada.Tables("slovicka").Rows.Cast(Of DataRow).Select(Function(r) r("ang").ToString()))
        uceni.Dispose()
    End Sub

    <Fact>
    Sub ChybaStrojeSkonciVOleDbExceptionANacteniVratiFalse()
        KopieDat()
        vybralLekce.Add("001")
        Dotaz("ALTER TABLE slovicka RENAME TO stara")
        Dim uceni As New FormUceni
        Dim nacteno As Boolean = True
        Assert.Equal(1, ZavriZpravy(Sub() nacteno = uceni.otevreniDB()))
        Assert.False(nacteno)
        uceni.Dispose()
    End Sub

End Class
