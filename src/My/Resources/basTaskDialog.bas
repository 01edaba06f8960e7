' TaskDialog is part of version 6 of comctl32.dll (Windows Vista and later). The host program
' must load that version through its manifest; otherwise the call fails with error 453.
' lngResult receives the id of the clicked button: vbOK, vbCancel, vbRetry, vbYes, vbNo or 8 (Close).
#If VBA7 Then
Public Declare PtrSafe Function TaskDialog Lib "comctl32.dll" (ByVal hwndOwner As LongPtr, ByVal hInstance As LongPtr, _
    ByVal pszWindowTitle As LongPtr, ByVal pszMainInstruction As LongPtr, ByVal pszContent As LongPtr, _
    ByVal dwCommonButtons As Long, ByVal pszIcon As LongPtr, pnButton As Long) As Long
#Else
Public Declare Function TaskDialog Lib "comctl32.dll" (ByVal hwndOwner As Long, ByVal hInstance As Long, _
    ByVal pszWindowTitle As Long, ByVal pszMainInstruction As Long, ByVal pszContent As Long, _
    ByVal dwCommonButtons As Long, ByVal pszIcon As Long, pnButton As Long) As Long
#End If

Public Const TDCBF_OK_BUTTON As Long = 1
Public Const TDCBF_YES_BUTTON As Long = 2
Public Const TDCBF_NO_BUTTON As Long = 4
Public Const TDCBF_CANCEL_BUTTON As Long = 8
Public Const TDCBF_RETRY_BUTTON As Long = 16
Public Const TDCBF_CLOSE_BUTTON As Long = 32

Public Const TD_NO_ICON As Long = 0
Public Const TD_WARNING_ICON As Long = 65535
Public Const TD_ERROR_ICON As Long = 65534
Public Const TD_INFORMATION_ICON As Long = 65533
Public Const TD_SHIELD_ICON As Long = 65532
Public Const TD_SHIELD_GRADIENT_ICON As Long = 65531
Public Const TD_SHIELD_WARNING_ICON As Long = 65530
Public Const TD_SHIELD_ERROR_ICON As Long = 65529
Public Const TD_SHIELD_OK_ICON As Long = 65528
Public Const TD_SHIELD_GRAY_ICON As Long = 65527
Public Const IDI_APPLICATION As Long = 32512
Public Const IDI_QUESTION As Long = 32514
