Imports System.Globalization
Imports System.Reflection

<TestFixture>
Public Class DemarrageTests
    <TearDown>
    Public Sub Fin()
        Ferme()
    End Sub

    <Test>
    Public Sub LeDemarrageMontreLeFichierEtLeModeDuIni()
        ' MODE=1 selects the POI option, and ENTETESPOI supplies the nine column titles. The date
        ' field starts at today's date.
        Dim f As Form1 = Demarre(CsvDeux, "FICDEFAUT=mesStations.csv" & vbLf & "ENTETESPOI=Lon;Lat;Lieu;Jour;t1;t2;Type;Avec;Dep" & vbLf & "MODE=1" & vbLf)
        Assert.AreEqual(2, f.ListView2.Items.Count)
        Assert.AreEqual("1.2611;45.8336;Limoges;15/12/2026;08h30;2h;z1;w1;87", Ligne(f, 0))
        Assert.AreEqual(9, f.ListView2.Columns.Count)
        Assert.AreEqual("Type", f.ListView2.Columns(6).Text)
        Assert.IsTrue(f.Option1(1).Checked)
        Assert.AreEqual(CStr(Date.Today), f.Text1(3).Text)
    End Sub

    <Test>
    Public Sub LeClicSurUneLigneRemplitLesChamps()
        Dim f As Form1 = Demarre(CsvDeux)
        ClicLigne(f, 1)
        Assert.AreEqual("2.3522", f.Text1(0).Text)
        Assert.AreEqual("Paris", f.Text1(2).Text)
        Assert.AreEqual("75", f.Text1(8).Text)
        Assert.AreEqual("ligne 2", f.Label7.Text)
    End Sub

    <Test>
    Public Sub LExportASCSeRelitParDecodePoiWarner()
        Dim f As Form1 = Demarre(CsvDeux)
        Clic(f, "ASCPoiWarnerToolStripMenuItem")
        ' The exported line takes the first six cells: 15/12/2026 becomes 15.12.26, and the two
        ' times follow inside the parentheses.
        Dim lignes() As String = File.ReadAllLines("mesStations.asc")
        Assert.AreEqual("1.2611,45.8336,""Limoges(15.12.26 08h30 2h)""", lignes(0))
        Assert.AreEqual(2, lignes.Length)
        Dim decode As MethodInfo = GetType(Form1).GetMethod("decode_poi_Warner", BindingFlags.NonPublic Or BindingFlags.Instance)
        For n As Integer = 0 To 1
            ' decode_poi_Warner takes its table and third argument ByRef, so Invoke writes them
            ' back into args. The third argument goes in as -1 and must come back as 0.
            Dim args() As Object = {lignes(n), New String(9) {}, -1}
            decode.Invoke(f, args)
            Dim tbl() As String = CType(args(1), String())
            Assert.AreEqual(0, args(2))
            ' Only the six exported fields are compared, because the export writes no others.
            Assert.AreEqual(Ligne(f, n).Split(";"c).Take(6), tbl.Take(6))
        Next
    End Sub

    <Test>
    Public Sub LExportSansFichierCourantNEcritRien()
        Dim f As Form1 = Demarre()
        ' With no current file the export name would be .asc, so any leftover file of that name is
        ' deleted first, and none may appear afterwards.
        File.Delete(".asc")
        Clic(f, "ASCPoiWarnerToolStripMenuItem")
        Assert.AreEqual("Aucun fichier courant", f.LblflashX.Text)
        Assert.IsEmpty(Directory.GetFiles(".", "*.asc").Where(Function(x) Path.GetFileName(x).StartsWith(".")))
    End Sub

    <Test>
    Public Sub LesParametresSauvesSontRelusAuDemarrageSuivant()
        Dim f As Form1 = Demarre(CsvDeux)
        f.Option1(1).Checked = True
        ' Sets POI mode and turns on the suffix option. The ini that _MnOp_2 leaves behind is then
        ' used to start the program again.
        Clic(f, "AvecToolStripMenuItem")
        Clic(f, "_MnOp_2")
        f = Demarre(CsvDeux, File.ReadAllText(Dossier("Poi_base.ini")))
        Assert.IsTrue(f.Option1(1).Checked)
        Assert.AreEqual(" texte1", f.ListView2.Columns(4).Text)
        Assert.IsTrue(FlagSuffix)
    End Sub

    <Test>
    Public Sub CvDecUSEcritUnPointQuelleQueSoitLaCulture()
        Dim avant As CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New CultureInfo("fr-FR")
        Try
            ' Under fr-FR the Double 45.83 first converts to 45,83, and CvDecUS then turns the
            ' comma into a dot.
            Assert.AreEqual("45.83", CvDecUS("45,83"))
            Assert.AreEqual("45.83", CvDecUS(45.83))
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = avant
        End Try
    End Sub

    <Test>
    Public Sub DistGeodesDonneLimogesParisEnKm()
        Dim A, B As Pt_GEOGRAPHIQUE
        A.Lat = dtR(45.8336) : A.Lon = dtR(1.2611)
        B.Lat = dtR(48.8566) : B.Lon = dtR(2.3522)
        ' Limoges to Paris is about 346 km, allowing 3 km either way. A point's distance to itself
        ' is 0.
        Assert.AreEqual(346, DistGeodes(A, B), 3)
        Assert.AreEqual(0, DistGeodes(A, A), 0.000001)
    End Sub
End Class
