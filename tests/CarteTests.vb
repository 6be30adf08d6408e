''' <summary>
''' Checks the map page that Button5 writes to $$#tmp.html and hands to the shell. The rows found by
''' a search become a JavaScript points array, labelled by place name with CheckBox3 checked and by
''' number without it, and the map is centred midway between the points. Apostrophes in names are
''' escaped, and the help menu opens the PDF.
''' </summary>
<TestFixture>
Public Class CarteTests
    <TearDown>
    Public Sub Fin()
        Ferme()
    End Sub

    ''' <summary>
    ''' Expects exactly one shell call, for the temporary page, and joins the page's lines so that
    ''' each check can span several of them.
    ''' </summary>
    Private Function Page(ByVal f As Form1) As String
        Dim lignes() As String = Ouvertures(Sub() Clic(f, "Button5"))
        Assert.AreEqual(1, lignes.Length)
        StringAssert.StartsWith("ShellExecute open ", lignes(0))
        StringAssert.EndsWith("$$#tmp.html", lignes(0))
        Return File.ReadAllText(Dossier("$$#tmp.html")).Replace(vbCr, "").Replace(vbLf, "")
    End Function

    <Test>
    Public Sub LaCarteDUneRechercheMontreLesDeuxPoints()
        ' The search text /12/2026 matches the two December rows but not Tulle. The centre is
        ' 47.3451 = (45.8336 + 48.8566) / 2 and 1.80665 = (1.2611 + 2.3522) / 2.
        Dim f As Form1 = Demarre(CsvDeux & "1.7703;45.2671;Tulle;01/01/2025;;;;;19" & vbLf)
        f.Text4.Text = "/12/2026"
        Repond(Sub() Clic(f, "_Command6_0"))
        f.CheckBox3.Checked = True
        Dim html As String = Page(f)
        StringAssert.Contains("var points = [['Limoges',45.8336,1.2611,1],['Paris',48.8566,2.3522,2]];", html)
        StringAssert.Contains("zoom: 6,", html)
        StringAssert.Contains("LatLng( 47.3451, 1.80665)", html)
        f.CheckBox3.Checked = False
        StringAssert.Contains("[[' N° 1',45.8336,1.2611,1],[' N° 2',48.8566,2.3522,2]]", Page(f))
    End Sub

    <Test>
    Public Sub UnNomAvecApostropheResteUneChaineDuScript()
        Dim f As Form1 = Demarre(CsvDeux.Replace("Paris", "Chez l'Ours"))
        f.Text4.Text = "/12/2026"
        Repond(Sub() Clic(f, "_Command6_0"))
        f.CheckBox3.Checked = True
        ' The apostrophe is escaped so the name cannot end the script's quoted string early.
        StringAssert.Contains("['Chez l\'Ours',48.8566,2.3522,2]", Page(f))
    End Sub

    <Test>
    Public Sub LAideDesCoordonneesEstLaOuLeMenuLaCherche()
        Dim f As Form1 = Demarre()
        Assert.AreEqual({"ShellExecute open PoiBaseCoord.pdf"}, Ouvertures(Sub() Clic(f, "ImportCoordonnéesToolStripMenuItem")))
        StringAssert.StartsWith("%PDF", File.ReadAllText("PoiBaseCoord.pdf"))
    End Sub
End Class
