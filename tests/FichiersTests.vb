''' <summary>
''' Covers the file menu and the methods behind it. Loading then saving keeps the rows and writes
''' the mode's header first, and a new list clears everything. Concatenating drops the second file's
''' header, and empty files add nothing. Clipboard lines in the export format come back as rows, and
''' the suffix editor changes the exported file name unless cancelled.
''' </summary>
<TestFixture>
Public Class FichiersTests
    ''' <summary>
    ''' A second file with its own header line, which concatenating must not keep.
    ''' </summary>
    Const Autre As String = "Longitude;Latitude;Lieudit;date;a;b;c;d;e" & vbLf & "1.5331;45.1589;Brive;13/12/2026;x;y;z;w;19" & vbLf

    <TearDown>
    Public Sub Fin()
        Ferme()
    End Sub

    <Test>
    Public Sub ChargerPuisSauverRendLesMemesLignesEnTeteDAbord()
        Dim f As Form1 = Demarre()
        File.WriteAllText("liste.csv", CsvDeux)
        ' Save stays disabled until a file has been loaded.
        Assert.IsFalse(f.mnfic(3).Enabled)
        f.FichierCharge("liste.csv")
        Assert.AreEqual(2, f.ListView2.Items.Count)
        Assert.IsTrue(f.mnfic(3).Enabled)
        Clic(f, "_mnfic_3")
        Dim lignes() As String = File.ReadAllLines("liste.csv")
        Assert.AreEqual(ChnEnteteMyco, lignes(0))
        ' In mode 0, ChnEnteteMyco is written as the header instead of the file's own. The two
        ' rows follow unchanged, and apart from blank lines nothing else is written.
        Assert.AreEqual(CsvDeux.Split(vbLf).Skip(1).Take(2), lignes.Skip(1).Take(2))
        Assert.AreEqual(3, lignes.Count(Function(l) l <> ""))
    End Sub

    <Test>
    Public Sub NouvelleListeVideLaGrilleLesChampsEtLeFichierCourant()
        Dim f As Form1 = Demarre(CsvDeux)
        ClicLigne(f, 0)
        ' Neither the active row nor the filled fields may survive a new list.
        Clic(f, "_mnfic_5")
        Assert.AreEqual(0, f.ListView2.Items.Count)
        Assert.AreEqual("", f.Text1(2).Text)
        Assert.AreEqual("", FicActuel)
        Assert.IsFalse(f.mnfic(3).Enabled)
    End Sub

    <Test>
    Public Sub ConcatenerAjouteLesLignesSansLEnTete()
        Dim f As Form1 = Demarre(CsvDeux)
        File.WriteAllText("autre.csv", Autre)
        f.FichierConcatene("autre.csv")
        Assert.AreEqual(3, f.ListView2.Items.Count)
        Assert.AreEqual("Paris", f.ListView2.Items(1).SubItems(2).Text)
        Assert.AreEqual("1.5331;45.1589;Brive;13/12/2026;x;y;z;w;19", Ligne(f, 2))
    End Sub

    <Test>
    Public Sub UnFichierVideSeChargeSeConcateneEtDemarreSansLigne()
        File.WriteAllText("vide.csv", "")
        Dim f As Form1 = Demarre(CsvDeux)
        ' Concatenating an empty file adds no row. Loading it empties the list but makes it the
        ' current file. A program started on an empty list file has no rows.
        f.FichierConcatene("vide.csv")
        Assert.AreEqual(2, f.ListView2.Items.Count)
        f.FichierCharge("vide.csv")
        Assert.AreEqual(0, f.ListView2.Items.Count)
        Assert.AreEqual("fichier : vide.csv", f.Label4.Text)
        Assert.AreEqual(0, Demarre("").ListView2.Items.Count)
    End Sub

    <Test>
    Public Sub ImportPressePapierAjouteUneLigneParLignePoiWarner()
        Dim f As Form1 = Demarre()
        Clipboard.SetText("1.2611,45.8336,""Limoges(15.12.26 08h30 2h)""" & vbCrLf & "2.3522,48.8566,""Paris(14.12.87 09h00 1h)""" & vbCrLf)
        Clic(f, "_mnfic_8")
        Assert.AreEqual(2, f.ListView2.Items.Count)
        ' Each clipboard line becomes a ten-cell row with the four unexported cells blank. The
        ' two-digit year 26 gives 2026, and 87 gives 1987.
        Assert.AreEqual("1.2611;45.8336;Limoges;15/12/2026;08h30;2h;;;;", Ligne(f, 0))
        Assert.AreEqual("2.3522;48.8566;Paris;14/12/1987;09h00;1h;;;;", Ligne(f, 1))
    End Sub

    <Test>
    Public Sub LEditeurDeSuffixeChangeLeSuffixeDeLExportSaufAnnule()
        Dim f As Form1 = Demarre(CsvDeux)
        Clic(f, "AvecToolStripMenuItem")
        ' The suffix editor shows the stored suffix with a dot. OK keeps .Flore, cancel discards
        ' .Autre, and the export then carries Flore in its file name.
        Clic(f, "_MnOpInout_1")
        Assert.IsTrue(f.Frame5.Visible)
        Assert.AreEqual(".Bot", f.Text2(0).Text)
        f.Text2(0).Text = ".Flore"
        Clic(f, "_Command7_0")
        Assert.IsFalse(f.Frame5.Visible)
        Clic(f, "_MnOpInout_1")
        f.Text2(0).Text = ".Autre"
        Clic(f, "_Command7_1")
        Assert.AreEqual(".Flore", f.Text2(0).Text)
        File.Delete("mesStations.Flore.asc")
        Clic(f, "ASCPoiWarnerToolStripMenuItem")
        Assert.IsTrue(File.Exists("mesStations.Flore.asc"))
    End Sub
End Class
