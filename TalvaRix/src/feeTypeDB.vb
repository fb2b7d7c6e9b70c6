Imports DBOP.DBOP


Public Class feeTypeDB

    ''' <summary>
    ''' Returns a single aliased column that joins number and name; for example, feetypeno 02 and
    ''' feetypename Freight give 02/Freight. Rows come highest number first and are not filtered on
    ''' isdel. On an error it shows Err.Description in a message box and the function returns
    ''' Nothing.
    ''' </summary>
    Public Function getFeeType() As DataTable
        Try
            Dim dbop As New DBOP.DBOP
            Dim dInfo As DataTable = dbop.search("select feetypeno+'/'+feetypename as 费用类型 from feetype order by feetypeno desc").Tables(0)
            Return dInfo

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try

    End Function

    ''' <summary>
    ''' id is placed unquoted, so it must be numeric text. Returns every column of the matching
    ''' accounts row, or Nothing after a message box on error.
    ''' </summary>
    Public Function getAccountById(ByVal id As String) As DataTable
        Try
            Dim dbop As New DBOP.DBOP
            Dim dInfo As DataTable = dbop.search("select * from accounts where id= " & id & " ").Tables(0)
            Return dInfo

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Function

    ''' <summary>
    ''' A non-blank id, after trimming, updates that accounts row; a blank id inserts a new one.
    ''' debit and credit pass through SqlNumber, memo goes to the memo1 column, and the text values
    ''' are quote-doubled. An amount that CDec cannot read ends in a message box before any
    ''' statement is run.
    ''' </summary>
    Public Function addFee(ByVal id As String, ByVal orderNo As String, ByVal feetypeNo As String, ByVal feetypeName As String, ByVal customerNo As String, ByVal customerName As String, ByVal debit As String, ByVal credit As String, ByVal memo As String, ByVal inputperson As String) As String
        Try
            Dim dbop As DBOP.DBOP
            Dim sqlstr As String
            If id.Trim.Length > 0 Then

                sqlstr = "update accounts set orderno='" & Replace(orderNo, "'", "''") & "',feeTypeNo='" & Replace(feetypeNo, "'", "''") & "', feetypename= '" & Replace(feetypeName, "'", "''") & "',  customerno ='" & Replace(customerNo, "'", "''") & "' ,customername= '" & Replace(customerName, "'", "''") & "', debit= " & SqlNumber(debit) & ", credit= " & SqlNumber(credit) & ", memo1 ='" & Replace(memo, "'", "''") & "' ,inputperson ='" & Replace(inputperson, "'", "''") & "'  where id=" & id & ""

            Else
                sqlstr = "insert into  accounts (orderno,feeTypeNo,feetypename,customerno,customername,debit,credit,memo1,inputperson) values ('" & Replace(orderNo, "'", "''") & "','" & Replace(feetypeNo, "'", "''") & "','" & Replace(feetypeName, "'", "''") & "','" & Replace(customerNo, "'", "''") & "','" & Replace(customerName, "'", "''") & "'," & SqlNumber(debit) & "," & SqlNumber(credit) & ",'" & Replace(memo, "'", "''") & "','" & Replace(inputperson, "'", "''") & "')"

            End If

            ' The DBOP instance is created only after the statement text is built, so a bad amount
            ' never creates one.
            dbop = New DBOP.DBOP
            dbop.Update(sqlstr)
        Catch ex As Exception

            MsgBox(Err.Description)
        End Try
    End Function

    ''' <summary>
    ''' Same logic as addFee. The statements differ only in spelling the column feetypeno rather
    ''' than feeTypeNo.
    ''' </summary>
    Public Function addFee1(ByVal id As String, ByVal orderNo As String, ByVal feetypeNo As String, ByVal feetypeName As String, ByVal customerNo As String, ByVal customerName As String, ByVal debit As String, ByVal credit As String, ByVal memo As String, ByVal inputperson As String) As String
        Try
            Dim dbop As DBOP.DBOP
            Dim sqlstr As String
            If id.Trim.Length > 0 Then

                sqlstr = "update accounts set orderno='" & Replace(orderNo, "'", "''") & "', feetypeno='" & Replace(feetypeNo, "'", "''") & "', feetypename= '" & Replace(feetypeName, "'", "''") & "',  customerno ='" & Replace(customerNo, "'", "''") & "' ,customername= '" & Replace(customerName, "'", "''") & "', debit= " & SqlNumber(debit) & ", credit= " & SqlNumber(credit) & ", memo1 ='" & Replace(memo, "'", "''") & "' ,inputperson ='" & Replace(inputperson, "'", "''") & "'  where id=" & id & ""

            Else
                sqlstr = "insert into  accounts (orderno,feetypeno,feetypename,customerno,customername,debit,credit,memo1,inputperson) values ('" & Replace(orderNo, "'", "''") & "','" & Replace(feetypeNo, "'", "''") & "','" & Replace(feetypeName, "'", "''") & "','" & Replace(customerNo, "'", "''") & "','" & Replace(customerName, "'", "''") & "'," & SqlNumber(debit) & "," & SqlNumber(credit) & ",'" & Replace(memo, "'", "''") & "','" & Replace(inputperson, "'", "''") & "')"

            End If

            dbop = New DBOP.DBOP
            dbop.Update(sqlstr)
        Catch ex As Exception

            MsgBox(Err.Description)
        End Try
    End Function

    ''' <summary>
    ''' CDec reads s in the current culture, and the result is written with the invariant culture,
    ''' so the SQL always gets a point as decimal separator. Under a comma culture, 1,5 becomes 1.5,
    ''' and 12.50 stays 12.50. An empty or non-numeric s throws InvalidCastException, which the
    ''' callers catch.
    ''' </summary>
    Private Shared Function SqlNumber(ByVal s As String) As String
        Return CDec(s).ToString(Globalization.CultureInfo.InvariantCulture)
    End Function


End Class
