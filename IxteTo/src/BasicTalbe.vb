''' <summary>
''' Module-wide tables, one shared instance each, empty until filled.
''' </summary>
Module BasicTalbe
    Public S_MlgDt As New DataTable
    Public S_ClientDt As New DataTable
    Public S_CityDt As New DataTable
    Public S_MotoDt As New DataTable
End Module
