' tCount, tMax, tMin, tSum and tLookup: DCount, DMax, DMin, DSum and DLookup read through DAO

Private Function DomainValue(ByVal strSelect As String, ByVal Domain As String, ByVal Criteria As String) As Variant
    Dim strSQL As String
    strSQL = "SELECT " & strSelect & " FROM " & Domain
    If Len(Criteria) > 0 Then strSQL = strSQL & " WHERE " & Criteria
    With CurrentDb.OpenRecordset(strSQL)
        If .EOF Then DomainValue = Null Else DomainValue = .Fields(0).Value
        .Close
    End With
End Function

Public Function tCount(ByVal Expr As String, ByVal Domain As String, Optional ByVal Criteria As String) As Variant
    tCount = DomainValue("Count(" & Expr & ")", Domain, Criteria)
End Function

Public Function tMax(ByVal Expr As String, ByVal Domain As String, Optional ByVal Criteria As String) As Variant
    tMax = DomainValue("Max(" & Expr & ")", Domain, Criteria)
End Function

Public Function tMin(ByVal Expr As String, ByVal Domain As String, Optional ByVal Criteria As String) As Variant
    tMin = DomainValue("Min(" & Expr & ")", Domain, Criteria)
End Function

Public Function tSum(ByVal Expr As String, ByVal Domain As String, Optional ByVal Criteria As String) As Variant
    tSum = DomainValue("Sum(" & Expr & ")", Domain, Criteria)
End Function

Public Function tLookup(ByVal Expr As String, ByVal Domain As String, Optional ByVal Criteria As String) As Variant
    tLookup = DomainValue(Expr, Domain, Criteria)
End Function
