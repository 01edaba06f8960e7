' rstAvg, rstCount, ... rstVarP: DAvg, DCount, ... DVarP read through DAO

Private Function DomainValue(ByVal strSelect As String, ByVal Domain As String, ByVal Criteria As String) As Variant
    Dim strSQL As String
    strSQL = "SELECT " & strSelect & " FROM " & Domain
    If Len(Criteria) > 0 Then strSQL = strSQL & " WHERE " & Criteria
    With CurrentDb.OpenRecordset(strSQL)
        If .EOF Then DomainValue = Null Else DomainValue = .Fields(0).Value
        .Close
    End With
End Function

Public Function rstAvg(ByVal Expr As String, ByVal Domain As String, Optional ByVal Criteria As String) As Variant
    rstAvg = DomainValue("Avg(" & Expr & ")", Domain, Criteria)
End Function

Public Function rstCount(ByVal Expr As String, ByVal Domain As String, Optional ByVal Criteria As String) As Variant
    rstCount = DomainValue("Count(" & Expr & ")", Domain, Criteria)
End Function

Public Function rstFirst(ByVal Expr As String, ByVal Domain As String, Optional ByVal Criteria As String) As Variant
    rstFirst = DomainValue("First(" & Expr & ")", Domain, Criteria)
End Function

Public Function rstLast(ByVal Expr As String, ByVal Domain As String, Optional ByVal Criteria As String) As Variant
    rstLast = DomainValue("Last(" & Expr & ")", Domain, Criteria)
End Function

Public Function rstLookup(ByVal Expr As String, ByVal Domain As String, Optional ByVal Criteria As String) As Variant
    rstLookup = DomainValue(Expr, Domain, Criteria)
End Function

Public Function rstMax(ByVal Expr As String, ByVal Domain As String, Optional ByVal Criteria As String) As Variant
    rstMax = DomainValue("Max(" & Expr & ")", Domain, Criteria)
End Function

Public Function rstMin(ByVal Expr As String, ByVal Domain As String, Optional ByVal Criteria As String) As Variant
    rstMin = DomainValue("Min(" & Expr & ")", Domain, Criteria)
End Function

Public Function rstStDev(ByVal Expr As String, ByVal Domain As String, Optional ByVal Criteria As String) As Variant
    rstStDev = DomainValue("StDev(" & Expr & ")", Domain, Criteria)
End Function

Public Function rstStDevP(ByVal Expr As String, ByVal Domain As String, Optional ByVal Criteria As String) As Variant
    rstStDevP = DomainValue("StDevP(" & Expr & ")", Domain, Criteria)
End Function

Public Function rstSum(ByVal Expr As String, ByVal Domain As String, Optional ByVal Criteria As String) As Variant
    rstSum = DomainValue("Sum(" & Expr & ")", Domain, Criteria)
End Function

Public Function rstVar(ByVal Expr As String, ByVal Domain As String, Optional ByVal Criteria As String) As Variant
    rstVar = DomainValue("Var(" & Expr & ")", Domain, Criteria)
End Function

Public Function rstVarP(ByVal Expr As String, ByVal Domain As String, Optional ByVal Criteria As String) As Variant
    rstVarP = DomainValue("VarP(" & Expr & ")", Domain, Criteria)
End Function
