''' <summary>
''' Drives the coordinate buttons through the clipboard and the shell log. Each import parses a link
''' or text into longitude, latitude and a place name, which comes from the geocoder. Each map or
''' route button opens one URL built from the fields, and the route also uses the origin.
''' Coordinates in grades are converted to degrees, and comma decimals entered under a French
''' culture still give dots in the URLs.
''' </summary>
<TestFixture>
Public Class CoordonneesTests
    <TearDown>
    Public Sub Fin()
        Ferme()
    End Sub

    ''' <summary>
    ''' Returns longitude, latitude and place name as one string, which is the form every import
    ''' check compares.
    ''' </summary>
    Private Function Importe(ByVal f As Form1, ByVal bouton As String, ByVal presse As String) As String
        Clipboard.SetText(presse)
        Clic(f, bouton)
        Return f.Text1(0).Text & " " & f.Text1(1).Text & " " & f.Text1(2).Text
    End Function

    ' The pages opened by clicking these buttons in turn
    Private Function Ouvre(ByVal f As Form1, ByVal ParamArray boutons() As String) As String()
        ' All clicks share one log, so the lines come back in click order.
        Return Ouvertures(Sub()
                              For Each bouton As String In boutons
                                  Clic(f, bouton)
                              Next
                          End Sub)
    End Function

    <Test>
    Public Sub ImportGoogleMapEtLieuditDuGeocodeur()
        ' A Google Maps link gives latitude before longitude, while the fields hold longitude
        ' first: @45.83,1.26 fills in 1.26 45.83.
        Assert.AreEqual("1.26 45.83 Limoges", Importe(Demarre(), "_Command3_0", "https://www.google.fr/maps/@45.83,1.26,15z"))
    End Sub

    <Test>
    Public Sub ImportGeoportailEtLieuditDuGeocodeur()
        Assert.AreEqual("1.53 45.16 Brive-la-Gaillarde", Importe(Demarre(), "_Command3_1", "45.16,1.53"))
    End Sub

    <Test>
    Public Sub ImportOpenStreetMapEtLieuditDuGeocodeur()
        Assert.AreEqual("1.77 45.27 Tulle", Importe(Demarre(), "_Command3_2", "geo:45.27,1.77?z=16"))
    End Sub

    <Test>
    Public Sub ImportASCDansLesDeuxOrdres()
        Dim f As Form1 = Demarre()
        ' With CheckBox2 unchecked, the text is read latitude first. With it checked, the text is
        ' read longitude first, so both lines fill the fields in the same order.
        Assert.AreEqual("1.26 45.83 Mon lieu", Importe(f, "_Command3_4", "45.83, 1.26, Mon lieu"))
        f.CheckBox2.Checked = True
        Assert.AreEqual("1.53 45.16 Autre lieu", Importe(f, "_Command3_4", "1.53, 45.16, Autre lieu"))
    End Sub

    <Test>
    Public Sub LesCartesLeConvertisseurEtLItineraireOuvrentLeurPage()
        Dim f As Form1 = Demarre()
        f.Text1(0).Text = "1.2611" : f.Text1(1).Text = "45.8336"
        Clic(f, "_Command10_0")
        f.Text1(0).Text = "2.3522" : f.Text1(1).Text = "48.8566"
        ' The Command2 buttons use the current fields, 2.3522 and 48.8566. Button3 routes from the
        ' origin set just before to those same fields.
        Dim lignes() As String = Ouvre(f, "_Command2_0", "_Command2_1", "_Command2_2", "_ConvertMenu_1", "Button3")
        Assert.AreEqual(5, lignes.Length)
        Assert.AreEqual("ShellExecute open http://maps.google.com/maps?q=48.8566%2C2.3522", lignes(0))
        StringAssert.StartsWith("ShellExecute open https://www.geoportail.gouv.fr/carte?c=2.3522,48.8566&z=", lignes(1))
        Assert.AreEqual("ShellExecute open http://www.openstreetmap.org/#map=16/48.8566/2.3522", lignes(2))
        Assert.AreEqual("ShellExecute open http://geofree.fr/gf/coordinateConv.asp", lignes(3))
        StringAssert.Contains("saddr=@45.8336,1.2611+&daddr=@48.8566,2.3522", lignes(4))
    End Sub

    <Test>
    Public Sub EnGradesLesTroisCartesOuvrentLePointEnDegresMemeEnFrancais()
        Dim f As Form1 = Demarre()
        f.CoordEnGradesToolStripMenuItem.Checked = True
        f.Text1(0).Text = "0,5" : f.Text1(1).Text = "50,5"
        Dim culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("fr-FR")
        Dim lignes() As String
        Try
            lignes = Ouvre(f, "_Command2_0", "_Command2_1", "_Command2_2")
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try
        ' 50,5 grades is 50.5 × 0.9 = 45.45 degrees. The longitude of 0,5 grades gives 0.45
        ' degrees plus 2.33722917, which makes 2.78722917.
        Assert.AreEqual("ShellExecute open http://maps.google.com/maps?q=45.45%2C2.78722917", lignes(0))
        StringAssert.StartsWith("ShellExecute open https://www.geoportail.gouv.fr/carte?c=2.78722917,45.45&z=", lignes(1))
        Assert.AreEqual("ShellExecute open http://www.openstreetmap.org/#map=16/45.45/2.78722917", lignes(2))
    End Sub

    <Test>
    Public Sub SansCoordonneesLItineraireNOuvreRien()
        Dim f As Form1 = Demarre()
        f.Text1(0).Text = "1.2611" : f.Text1(1).Text = "45.8336"
        Clic(f, "_Command10_0")
        f.Text1(0).Text = ""
        ' Only the destination longitude is cleared, yet no page opens and the user is asked to
        ' set the coordinates again.
        Assert.IsEmpty(Ouvertures(Sub() Clic(f, "Button3")))
        Assert.AreEqual("Redéfinir les coordonnées", f.LblflashX.Text)
    End Sub
End Class
