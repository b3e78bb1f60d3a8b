' Turns settings in the Admin row with p_id '1' into Booleans and checks a password against all
' Admin rows; the methods share no state.
Imports DataBaseClassLibrary

Public Class BasePass

    Public Function isneedpass() As Boolean
        Dim sr As String = Oledbhelper.ExeOnlyOne("select status from Admin where p_id='1'")
        If sr = "1" Then
            Return True
        Else
            Return False
        End If
    End Function

    Public Function ispassright(ByVal pass As String) As Boolean
        ' Quotes are doubled so the password stays inside the SQL literal; a match in any row, not
        ' only p_id '1', returns True.
        Dim dt As DataTable = Oledbhelper.ExeAll("select * from Admin where pass='" + Replace(pass, "'", "''") + "'")
        If dt.Rows.Count > 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    Public Function isShowMain() As Boolean
        Dim sr As String = Oledbhelper.ExeOnlyOne("select showMain from Admin where p_id='1'")
        ' Unlike the other flags, only "0" yields True here.
        If sr = "0" Then
            Return True
        Else
            Return False
        End If
    End Function
    Public Function isShowShutdown() As Boolean
        Dim sr As String = Oledbhelper.ExeOnlyOne("select showShutdown from Admin where p_id='1'")
        If sr = "1" Then
            Return True
        Else
            Return False
        End If
    End Function

End Class
