Option Strict On
Option Explicit On

Imports System

Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "2.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Class Texte
        
        Private Shared resourceMan As Global.System.Resources.ResourceManager
        
        Private Shared resourceCulture As Global.System.Globalization.CultureInfo
        
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
        Friend Sub New()
            MyBase.New
        End Sub
        
        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("GalriRia.Texte", GetType(Texte).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Shared Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property
        
        Friend Shared ReadOnly Property ApplicationInfoDescription() As String
            Get
                Return ResourceManager.GetString("ApplicationInfoDescription", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ApplicationTitle() As String
            Get
                Return ResourceManager.GetString("ApplicationTitle", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ApplicationTitleCaption() As String
            Get
                Return ResourceManager.GetString("ApplicationTitleCaption", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Assi_Info() As String
            Get
                Return ResourceManager.GetString("Assi_Info", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Assi_Options() As String
            Get
                Return ResourceManager.GetString("Assi_Options", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssiCodeContainer_cbo0() As String
            Get
                Return ResourceManager.GetString("AssiCodeContainer_cbo0", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssiCodeContainer_cbo01() As String
            Get
                Return ResourceManager.GetString("AssiCodeContainer_cbo01", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssiCodeContainer_cbo1() As String
            Get
                Return ResourceManager.GetString("AssiCodeContainer_cbo1", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssiCodeContainer_DelDS() As String
            Get
                Return ResourceManager.GetString("AssiCodeContainer_DelDS", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssiCodeContainer_Geaendert() As String
            Get
                Return ResourceManager.GetString("AssiCodeContainer_Geaendert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssiCodeContainer_Geloescht() As String
            Get
                Return ResourceManager.GetString("AssiCodeContainer_Geloescht", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssiCodeContainer_Gespeichert() As String
            Get
                Return ResourceManager.GetString("AssiCodeContainer_Gespeichert", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssiCodeContainer_OhneCode() As String
            Get
                Return ResourceManager.GetString("AssiCodeContainer_OhneCode", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssiCodeContainerAddCaption() As String
            Get
                Return ResourceManager.GetString("AssiCodeContainerAddCaption", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssiCodeContainerAddDescription() As String
            Get
                Return ResourceManager.GetString("AssiCodeContainerAddDescription", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssiCodeContainerCaption() As String
            Get
                Return ResourceManager.GetString("AssiCodeContainerCaption", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssiCodeContainerDescription() As String
            Get
                Return ResourceManager.GetString("AssiCodeContainerDescription", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssiDelDirektFensterCaption() As String
            Get
                Return ResourceManager.GetString("AssiDelDirektFensterCaption", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssiDelDirektFensterDescription() As String
            Get
                Return ResourceManager.GetString("AssiDelDirektFensterDescription", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssiDomaenenEditorCaption() As String
            Get
                Return ResourceManager.GetString("AssiDomaenenEditorCaption", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssiDomaenenEditorDescription() As String
            Get
                Return ResourceManager.GetString("AssiDomaenenEditorDescription", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssiDomaenenEditorErrNoField() As String
            Get
                Return ResourceManager.GetString("AssiDomaenenEditorErrNoField", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssiDomaenenEditorErrNoFunction() As String
            Get
                Return ResourceManager.GetString("AssiDomaenenEditorErrNoFunction", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssiDomaenenEditorLblCaption() As String
            Get
                Return ResourceManager.GetString("AssiDomaenenEditorLblCaption", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssiDomaenenEditorLblDescription1() As String
            Get
                Return ResourceManager.GetString("AssiDomaenenEditorLblDescription1", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssiFileDialogCaption() As String
            Get
                Return ResourceManager.GetString("AssiFileDialogCaption", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssiFileDialogDescription() As String
            Get
                Return ResourceManager.GetString("AssiFileDialogDescription", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssiFileDialogFolder() As String
            Get
                Return ResourceManager.GetString("AssiFileDialogFolder", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssiFileDialogFolderNo() As String
            Get
                Return ResourceManager.GetString("AssiFileDialogFolderNo", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssiFileDialogLblDescription1() As String
            Get
                Return ResourceManager.GetString("AssiFileDialogLblDescription1", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssiFileDialogLblDescription2() As String
            Get
                Return ResourceManager.GetString("AssiFileDialogLblDescription2", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssiFileDialogOpenFile() As String
            Get
                Return ResourceManager.GetString("AssiFileDialogOpenFile", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssiFileDialogOpenFileNo() As String
            Get
                Return ResourceManager.GetString("AssiFileDialogOpenFileNo", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssiFileDialogSaveFile() As String
            Get
                Return ResourceManager.GetString("AssiFileDialogSaveFile", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssiFileDialogSaveFileNo() As String
            Get
                Return ResourceManager.GetString("AssiFileDialogSaveFileNo", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssiFontDialogCaption() As String
            Get
                Return ResourceManager.GetString("AssiFontDialogCaption", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssiFontDialogDescription() As String
            Get
                Return ResourceManager.GetString("AssiFontDialogDescription", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssiFontDialogLblDescription1() As String
            Get
                Return ResourceManager.GetString("AssiFontDialogLblDescription1", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssiFontDialogLblDescription2() As String
            Get
                Return ResourceManager.GetString("AssiFontDialogLblDescription2", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssiFunctionCaption() As String
            Get
                Return ResourceManager.GetString("AssiFunctionCaption", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssiFunctionCaptionDescription() As String
            Get
                Return ResourceManager.GetString("AssiFunctionCaptionDescription", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssiMsgBoxCaption() As String
            Get
                Return ResourceManager.GetString("AssiMsgBoxCaption", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssiMsgBoxCaptionDescription() As String
            Get
                Return ResourceManager.GetString("AssiMsgBoxCaptionDescription", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssiQueryStringBuilderCannotReadSQL() As String
            Get
                Return ResourceManager.GetString("AssiQueryStringBuilderCannotReadSQL", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssiQueryStringBuilderCaption() As String
            Get
                Return ResourceManager.GetString("AssiQueryStringBuilderCaption", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssiQueryStringBuilderDescription() As String
            Get
                Return ResourceManager.GetString("AssiQueryStringBuilderDescription", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssiQueryStringBuilderKeineAbfragen() As String
            Get
                Return ResourceManager.GetString("AssiQueryStringBuilderKeineAbfragen", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssiQueryStringBuilderNoViews() As String
            Get
                Return ResourceManager.GetString("AssiQueryStringBuilderNoViews", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssiRecordsetCaption() As String
            Get
                Return ResourceManager.GetString("AssiRecordsetCaption", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssiRecordsetCaptionAbfragen() As String
            Get
                Return ResourceManager.GetString("AssiRecordsetCaptionAbfragen", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssiRecordsetCaptionViews() As String
            Get
                Return ResourceManager.GetString("AssiRecordsetCaptionViews", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssiRecordsetDescription() As String
            Get
                Return ResourceManager.GetString("AssiRecordsetDescription", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssiRecordsetDQ() As String
            Get
                Return ResourceManager.GetString("AssiRecordsetDQ", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssiRecordsetRstField() As String
            Get
                Return ResourceManager.GetString("AssiRecordsetRstField", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssiRecordsetYourSQL() As String
            Get
                Return ResourceManager.GetString("AssiRecordsetYourSQL", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssiSpecialFolderCaption() As String
            Get
                Return ResourceManager.GetString("AssiSpecialFolderCaption", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssiSpecialFolderCbo0() As String
            Get
                Return ResourceManager.GetString("AssiSpecialFolderCbo0", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssiSpecialFolderDescription() As String
            Get
                Return ResourceManager.GetString("AssiSpecialFolderDescription", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssiSpecialFolderlblLocalPfad() As String
            Get
                Return ResourceManager.GetString("AssiSpecialFolderlblLocalPfad", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssiTaskDialogCaption() As String
            Get
                Return ResourceManager.GetString("AssiTaskDialogCaption", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AssiTaskDialogCaptionDescription() As String
            Get
                Return ResourceManager.GetString("AssiTaskDialogCaptionDescription", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property cbo0() As String
            Get
                Return ResourceManager.GetString("cbo0", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property cbo1() As String
            Get
                Return ResourceManager.GetString("cbo1", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property cbo2() As String
            Get
                Return ResourceManager.GetString("cbo2", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property cbo3() As String
            Get
                Return ResourceManager.GetString("cbo3", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property cbo4() As String
            Get
                Return ResourceManager.GetString("cbo4", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property cbo5() As String
            Get
                Return ResourceManager.GetString("cbo5", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property cbo6() As String
            Get
                Return ResourceManager.GetString("cbo6", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property cbo7() As String
            Get
                Return ResourceManager.GetString("cbo7", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property cboIDSchonVorhanden() As String
            Get
                Return ResourceManager.GetString("cboIDSchonVorhanden", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property cboNone() As String
            Get
                Return ResourceManager.GetString("cboNone", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property cboNoneKey() As String
            Get
                Return ResourceManager.GetString("cboNoneKey", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property cboTD0() As String
            Get
                Return ResourceManager.GetString("cboTD0", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property cboTD1() As String
            Get
                Return ResourceManager.GetString("cboTD1", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property cboTD2() As String
            Get
                Return ResourceManager.GetString("cboTD2", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property cboTD3() As String
            Get
                Return ResourceManager.GetString("cboTD3", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property cboTD4() As String
            Get
                Return ResourceManager.GetString("cboTD4", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property cboTD5() As String
            Get
                Return ResourceManager.GetString("cboTD5", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property cboTD6() As String
            Get
                Return ResourceManager.GetString("cboTD6", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Error_ZuVieleAccessOffen() As String
            Get
                Return ResourceManager.GetString("Error_ZuVieleAccessOffen", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FuctionErrElse() As String
            Get
                Return ResourceManager.GetString("FuctionErrElse", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FuctionErrNumber() As String
            Get
                Return ResourceManager.GetString("FuctionErrNumber", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FunctionErrCaption() As String
            Get
                Return ResourceManager.GetString("FunctionErrCaption", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FunctionErrDescription() As String
            Get
                Return ResourceManager.GetString("FunctionErrDescription", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FunctionErrIn() As String
            Get
                Return ResourceManager.GetString("FunctionErrIn", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property strAccessDateioffen() As String
            Get
                Return ResourceManager.GetString("strAccessDateioffen", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property strFileNotFound() As String
            Get
                Return ResourceManager.GetString("strFileNotFound", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property strFilterAccess() As String
            Get
                Return ResourceManager.GetString("strFilterAccess", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property String1() As String
            Get
                Return ResourceManager.GetString("String1", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property strResult() As String
            Get
                Return ResourceManager.GetString("strResult", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property strResultText() As String
            Get
                Return ResourceManager.GetString("strResultText", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
