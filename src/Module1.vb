Module Module1
    ' Valeurs partagées entre Form1 et Jscript
    Public CR As String
    Public CRLF As String = vbCrLf
    Public FicDefaut, FicActuel, FicIni, RepDefaut As String
    Public ChnEnteteMyco, ChnEntetePOI As String
    Public ChEnt() As String
    Public SuffBot, SuffPOI As String
    Public FlagSuffix As Boolean
    Public FMode As Integer
    Public Text_Act As Integer
    Public ChnCarte As String = ""
    Public Baryc_Long, Baryc_Lat, Delta_Pos As Double
    Public RefLat, RefLon As Double

    ' Un point : LatDegDD, LonDegDD en degrés décimaux ; Lat, Lon en radians
    Public Structure Pt_GEOGRAPHIQUE
        Public LatDegDD As Double
        Public LonDegDD As Double
        Public Lat As Double
        Public Lon As Double
    End Structure

    ' Version majeure du Framework en cours
    Public Function TestVersion() As Integer
        Return Environment.Version.Major
    End Function

    Public Function ExisteFile(ByVal chemin As String) As Boolean
        Return System.IO.File.Exists(chemin)
    End Function

    ' Remplace dans chn elle-même
    Public Sub substitue(ByRef chn As String, ByVal ancien As String, ByVal nouveau As String)
        chn = Remplace_Car(chn, ancien, nouveau)
    End Sub

    ' Nombre ou texte écrit avec un point décimal, quelle que soit la culture : "45,83" et 45.83 donnent "45.83"
    Public Function CvDecUS(ByVal valeur As Object) As String
        Return CStr(valeur).Replace(",", ".")
    End Function

    ' Texte écrit avec le séparateur décimal de la culture courante
    Public Function CvDec(ByVal valeur As String) As String
        Dim sep As String = Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
        Return valeur.Replace(".", sep).Replace(",", sep)
    End Function

    ' Texte d'une coordonnée, avec un point décimal : " 45,830" donne "45.83"
    Public Function CdblStr(ByVal chn As String) As String
        Return Trim(Str(Val(CvDecUS(chn))))
    End Function

    ' Degrés en radians
    Public Function dtR(ByVal deg As Double) As Double
        Return deg * Math.PI / 180
    End Function

    ' Distance orthodromique en km entre deux points donnés en radians
    Public Function DistGeodes(ByVal A As Pt_GEOGRAPHIQUE, ByVal B As Pt_GEOGRAPHIQUE) As Double
        Dim h As Double = Math.Sin((B.Lat - A.Lat) / 2) ^ 2 + Math.Cos(A.Lat) * Math.Cos(B.Lat) * Math.Sin((B.Lon - A.Lon) / 2) ^ 2
        Return 2 * 6371 * Math.Asin(Math.Sqrt(h))
    End Function
End Module
