Module Jscript

    'Creation_html_file
    Sub Creation_Html(Points As String, Zoom As String, Centre As String)
        Dim Tab() As String
        Dim Fich_Base As String
        Dim Ch_tmp As String
        Dim ligne As String
        Dim ch0 As String
        Dim Separ As String = "#$#"

        ' The template must hold at least three "#$#" separators, because its four pieces Tab(0)
        ' to Tab(3) are read below.
        Fich_Base = Application.StartupPath + "\" + "Poi_base.ovl"
        Ch_tmp = Application.StartupPath + "\" + "$$#tmp.html"

        ch0 = ""
        ' File number 1 is shared by every read and write here, so it is closed before reuse.
        FileClose(1)
        If ExisteFile(Ch_tmp) Then Kill(Ch_tmp)
        If Not ExisteFile(Fich_Base) Then
            MsgBox("Fichier 'Poi_base.ovl'  absent")
            Exit Sub
        End If
        If ExisteFile(Fich_Base) Then
            FileClose(1)
            FileOpen(1, Fich_Base, OpenMode.Input)
            ch0 = ""
            Do
                ' Lines are joined with no line break, so the page is written back as one line.
                ligne = LineInput(1)
                ch0 = ch0 + ligne
            Loop Until EOF(1)
            FileClose(1)

            Tab = Split(ch0, Separ, -1)

            Dim tab_poi() As String
            Dim Tab_Points() As String
            Dim nbr As Integer, n As Integer
            ' Each point in Points starts with "['" and needs at least three comma fields; element 0
            ' holds the text before the first point and is skipped.
            Tab_Points = Split(Points, "['", -1)
            nbr = UBound(Tab_Points)
            ch0 = Tab(0)
            For n = 1 To nbr
                tab_poi = Split(Tab_Points(n), ",")

                If Form1.CheckBox3.Checked Then
                    tab_poi(0) = Replace(tab_poi(0), "[", "(")
                    tab_poi(0) = Replace(tab_poi(0), "]", ")")
                    tab_poi(0) = Replace(tab_poi(0), " l'église", " l église ")
                End If
                ' A point with a zero coordinate is left out.
                If Val(tab_poi(1)) * Val(tab_poi(2)) = 0 Then
                    Beep()
                Else
                    If Form1.CheckBox3.Checked Then
                        ch0 = ch0 + "['" + tab_poi(0) + "," + tab_poi(1) + "," + tab_poi(2) + "," + CStr(n) + "]"
                    Else
                        ' Without names, points are labelled by their position, such as "N° 3".
                        ch0 = ch0 + "[' N° " + CStr(n) + "'," + tab_poi(1) + "," + tab_poi(2) + "," + CStr(n) + "]"
                    End If
                    If n < nbr Then ch0 = ch0 + ","
                End If
                If n > 32 Then Beep()
            Next

            ch0 = ch0 + Tab(1) + Zoom + Tab(2) + Centre + Tab(3)

            FileOpen(1, Ch_tmp, OpenMode.Output)
            PrintLine(1, ch0)
            FileClose(1)
            Application.DoEvents()

            Form1.StartProcess(Ch_tmp)

            FileClose(1)

        End If


    End Sub

    Function Liste_Poi(Chn_Poi As String) As String
        ' recupere les valeurs Lat et Long dans la variable Chn_Poi
        ' rempli une variable de String avec ces valeurs pour
        ' affichage dans un fichier html google maps
        Dim Tab_Base() As String
        Dim Tab_poi() As String
        Dim nbr_poi As Integer
        Dim n As Integer
        Dim Min_Long As Double = 180
        Dim Min_Lat As Double = 180
        Dim Max_Long As Double = -180
        Dim Max_Lat As Double = -90
        Dim ch2 As String = ""

        If Not (Chn_Poi = "") Then
            'Sectionne  la chaine Chn_Poi en n® de POI 
            Baryc_Long = 0
            Baryc_Lat = 0
            Delta_Pos = 0
            Dim ch As String = "$#$"
            ' Records end with "$#$", so the last split piece is ignored; Chn_Poi needs at least one
            ' separator or the averages divide by zero.
            Tab_Base = Split(Chn_Poi, ch, -1)
            nbr_poi = UBound(Tab_Base)

            For n = 0 To nbr_poi - 1
                'Sectionne la structure d'un POI en ces elements
                Tab_poi = Split(Tab_Base(n), ";")
                'Calcul du barycentre
                Baryc_Long = Baryc_Long + Val(Tab_poi(0))
                Baryc_Lat = Baryc_Lat + Val(Tab_poi(1))
                'Calcul des extrèmes
                If Val(Tab_poi(0)) > Max_Long Then Max_Long = Val(Tab_poi(0))
                If Val(Tab_poi(1)) > Max_Lat Then Max_Lat = Val(Tab_poi(1))
                If Val(Tab_poi(0)) < Min_Long Then Min_Long = Val(Tab_poi(0))
                If Val(Tab_poi(1)) < Min_Lat Then Min_Lat = Val(Tab_poi(1))

                'Assigne ch2 par la formatisation necessaire du POI
                Tab_poi(2) = Remplace_Car(Tab_poi(2), ",", "-")
                ch2 = ch2 + "['"
                ch2 = ch2 + Tab_poi(2).Replace("\", "\\").Replace("'", "\'").Replace("<", "\x3C") + "'," + CRLF
                ch2 = ch2 + Tab_poi(1) + "," + Tab_poi(0) + CRLF + "," + Tab_poi(9) + "]"
                If n < nbr_poi - 1 Then ch2 = ch2 + "," + CRLF
            Next

            Baryc_Long = Baryc_Long / nbr_poi
            Baryc_Lat = Baryc_Lat / nbr_poi
            'Calcul de l'emprise totale des POIs
            Delta_Pos = (Max_Long - Min_Long) * (Max_Long - Min_Long) + (Max_Lat - Min_Lat) * (Max_Lat - Min_Lat)

            Return ch2
        End If
        Return ""
    End Function

    ''' <summary>
    ''' Replaces every carE with carS: "a,b,c" with "," and "-" gives "a-b-c".
    ''' </summary>
    Public Function Remplace_Car(Chaine As String, carE As String, carS As String) As String
        Dim Tab() As String
        Dim [long] As Integer
        Dim ch_stream As String
        Dim k As Integer
        Tab = Split(Chaine, carE, -1)
        [long] = UBound(Tab)
        ch_stream = ""
        For k = 0 To [long] - 1
            ch_stream = ch_stream + Tab(k) + carS
        Next
        ch_stream += Tab([long])
        Return ch_stream
    End Function

End Module
