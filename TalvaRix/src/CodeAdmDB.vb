Imports DBOP
''' <summary>
''' Issues a code type's next code by incrementing its counter in CodeAdm, then joining the stored
''' prefix to the new number.
''' </summary>
Public Class CodeAdmDB

    Public Function GetCode(ByVal CodeType As String) As String
        Dim DB As DBOP.DBOP
        DB = New DBOP.DBOP
        Dim DS As New DataSet
        Dim DR As DataRow
        DB.Update("update CodeAdm set codeid=codeid+1 where codetype='" & CodeType & "'")
        DS = DB.Search("select codehead,codeid from CodeAdm where codetype='" & CodeType & "'")
        ' An unknown code type returns no row, so this throws.
        DR = DS.Tables(0).Rows(0)
        GetCode = DR(0) & DR(1)

    End Function
End Class
