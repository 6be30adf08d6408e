' Keeps a single shared string that any code can read or write through the Liste_P property
' without an instance.
Imports Microsoft.VisualBasic
Friend Class Jscriptoi
#Region "ASC_Base_poi_Jscript_oi"
    Private Shared _liste_P As String
    Public Shared Property Liste_P(ByVal ChnCarte As String) As String
        Get
            Return _liste_P
        End Get
        Set(ByVal value As String)
            _liste_P = value
        End Set
    End Property
#End Region

End Class
