''' <summary>
''' Exercises the entry panel through clicks as a user makes them. This covers the four Command1
''' buttons that clear, modify, add and delete rows against the active row, and the date calendar.
''' It also covers the search that colours matching rows and the origin and distance buttons.
''' </summary>
<TestFixture>
Public Class EditionTests
    <TearDown>
    Public Sub Fin()
        Ferme()
    End Sub

    <Test>
    Public Sub UneNouvelleLigneSeModifiePuisSEfface()
        Dim f As Form1 = Demarre(CsvDeux)
        ' The nine fields v0 to v8 become a third row, which is active as ligne 3. It is then
        ' edited in place and deleted, leaving the two loaded rows.
        For h As Integer = 0 To 8 : f.Text1(h).Text = "v" & h : Next
        Clic(f, "_Command1_2")
        Assert.AreEqual("v0;v1;v2;v3;v4;v5;v6;v7;v8", Ligne(f, 2))
        Assert.AreEqual("ligne 3", f.Label7.Text)
        f.Text1(2).Text = "Tulle"
        Clic(f, "_Command1_1")
        Assert.AreEqual("Tulle", f.ListView2.Items(2).SubItems(2).Text)
        Clic(f, "_Command1_3")
        Assert.AreEqual(2, f.ListView2.Items.Count)
        Assert.AreEqual("Paris", f.ListView2.Items(1).SubItems(2).Text)
        Clic(f, "_Command1_0")
        Assert.AreEqual("", f.Text1(2).Text)
    End Sub

    <Test>
    Public Sub SansLigneActiveModifierEtEffacerNeChangentRien()
        Dim f As Form1 = Demarre(CsvDeux)
        f.Text1(2).Text = "Tulle"
        ' The first row is active at startup, so this deletes Limoges and leaves no row active.
        Clic(f, "_Command1_3")
        Assert.AreEqual(1, f.ListView2.Items.Count)
        For Each bouton As String In {"_Command1_1", "_Command1_3"}
            ' The flash label is cleared before each click, so the assert sees that click's
            ' message. The remaining row must stay untouched.
            f.LblflashX.Text = ""
            Clic(f, bouton)
            Assert.AreEqual("Aucune ligne active", f.LblflashX.Text)
        Next
        Assert.AreEqual("2.3522;48.8566;Paris;14/12/2026;09h00;1h;z2;w2;75", Ligne(f, 0))
    End Sub

    <Test>
    Public Sub LeCalendrierSeMontreDonneLaDatePuisSeCache()
        Dim f As Form1 = Demarre()
        Clic(f, "Command4")
        Assert.IsTrue(f.MonthCalendar1.Visible)
        ' Picking a date fills the date field and changes the button caption. A second click hides
        ' the calendar and restores the caption.
        f.MonthCalendar1.SetDate(New Date(2026, 3, 5))
        Assert.AreEqual(CStr(New Date(2026, 3, 5)), f.Text1(3).Text)
        Assert.AreEqual("date correcte", f.Command4.Text)
        Clic(f, "Command4")
        Assert.IsFalse(f.MonthCalendar1.Visible)
        Assert.AreEqual("Changer la date", f.Command4.Text)
    End Sub

    <Test>
    Public Sub ChercherColoreLesLignesTrouveesEtRAZAuChangementDuTexte()
        Dim f As Form1 = Demarre(CsvDeux & "1.3110;45.8390;Panazol près de LIMOGES;15/12/2026;;;;;87" & vbLf)
        ' With Check1 left checked, lower-case limoges matches both Limoges and LIMOGES. Repond
        ' closes the result message.
        f.Text4.Text = "limoges"
        Dim messages As List(Of String) = Repond(Sub() Clic(f, "_Command6_0"))
        Assert.AreEqual({Color.BlueViolet, f.ListView2.ForeColor, Color.BlueViolet}, f.ListView2.Items.Cast(Of ListViewItem).Select(Function(i) i.ForeColor))
        StringAssert.Contains("2 références trouvées", String.Join("|", messages))
        ' Any change to the search text clears the colours. With Check1 unchecked, Limoges matches
        ' only the row spelled exactly that way.
        f.Text4.Text = "Limoges"
        Assert.IsTrue(f.ListView2.Items.Cast(Of ListViewItem).All(Function(i) i.ForeColor = f.ListView2.ForeColor))
        f.Check1.Checked = False
        Repond(Sub() Clic(f, "_Command6_0"))
        Assert.AreEqual({Color.BlueViolet, f.ListView2.ForeColor, f.ListView2.ForeColor}, f.ListView2.Items.Cast(Of ListViewItem).Select(Function(i) i.ForeColor))
    End Sub

    <Test>
    Public Sub LOriginePuisLaDistanceLimogesParis()
        Dim f As Form1 = Demarre()
        f.Text1(0).Text = "1.2611" : f.Text1(1).Text = "45.8336"
        Clic(f, "_Command10_0")
        ' Setting the origin stores it as numbers in RefLon and RefLat and shows it back with
        ' dots.
        Assert.AreEqual(45.8336, RefLat)
        Assert.AreEqual("1.2611", f.Label5(0).Text)
        f.Text1(0).Text = "2.3522" : f.Text1(1).Text = "48.8566"
        Clic(f, "_Command10_1")
        StringAssert.EndsWith(" km", f.Text5.Text)
        ' The distance text ends in km and reads about 346. It is parsed with a dot whatever the
        ' culture.
        Assert.AreEqual(346, Val(CvDecUS(f.Text5.Text)), 3)
    End Sub

    <Test>
    Public Sub LOrigineSansCoordonneeNeChangePas()
        Dim f As Form1 = Demarre()
        f.Text1(0).Text = "1.2611" : f.Text1(1).Text = ""
        Clic(f, "_Command10_0")
        Assert.AreEqual("Coordonnées non définies", f.LblflashX.Text)
        ' A blank latitude leaves RefLon at 0, the value Demarre resets it to, and leaves the
        ' label at its initial text.
        Assert.AreEqual(0, RefLon)
        Assert.AreEqual("...", f.Label5(0).Text)
    End Sub
End Class
