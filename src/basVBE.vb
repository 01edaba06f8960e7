''' <summary>
''' Helpers that read and change VBA code in an Access database through the VBE object model, using
''' two roots: gobjVBE for the active code pane and project, and accessApplication.VBE for projects
''' looked up by name. GetCurrentProcs locates the procedure around a given line and hands back its
''' start line, line count, name and code module through ByRef parameters. getCode takes a start
''' line and count in that same form and copies the procedure's text, which CopyCodeToClipBoard can
''' place on the clipboard. GetProject returns a project name of the kind that AddFunctions,
''' FindModul, KillModule and the reference helpers take as their project argument. The reference
''' helpers pair a check with an add, so getOfficeVerweis and getStdoleVerweis add a missing
''' reference once and then report whether it is present.
''' </summary>
Module basVBE

    '******************************************************************************************************
    '*
    '* Funktion zum Kopieren von VBA Code in die Zwischenablage
    '*
    '*****************************************************************************************************
    Public Sub CopyCodeToClipBoard(strVBACode As String)

        ' Clearing first removes every other format from the clipboard, so only the passed text
        ' remains afterwards.
        Clipboard.Clear()
        Clipboard.SetText(strVBACode)

    End Sub

    '******************************************************************************************************
    '*
    '* Funktion zum Einfügen von VBA Code in den aktuelen Code unten
    '*
    '*****************************************************************************************************
    Public Sub InsertLineEnde(Uebergabe As String)

        Dim intZeilenAnz As Integer

        Dim oVBProject As Microsoft.Vbe.Interop.VBProject
        Dim oCodemodule As Microsoft.Vbe.Interop.CodeModule
        Dim oCodepane As Microsoft.Vbe.Interop.CodePane

        ' With no code pane open there is no active pane to write into, so nothing is inserted.
        If gobjVBE.CodePanes.Count > 0 Then
            intZeilenAnz = gobjVBE.ActiveCodePane.CodeModule.CountOfLines + 4
            gobjVBE.ActiveCodePane.CodeModule.InsertLines(intZeilenAnz, Uebergabe)
        End If

    End Sub

    '******************************************************************************************************
    '* Funktion zum Einfügen von VBA Code
    '*
    '*****************************************************************************************************
    Public Sub InsertLine(strVBACode As String)

        Dim lngStartLine As Long
        Dim lngEndLine As Long
        Dim lngStartColumn As Long
        Dim lngEndColumn As Long


        If gobjVBE.CodePanes.Count > 0 Then
            ' GetSelection fills all four ByRef variables, but only the start line is used; the
            ' columns and end line are ignored.
            gobjVBE.ActiveCodePane.GetSelection(lngStartLine, lngStartColumn,
                                                lngEndLine, lngEndColumn)
            ' InsertLines puts the text before the first selected line, pushing that line and
            ' everything below it down; the text may span several lines.
            gobjVBE.ActiveCodePane.CodeModule.InsertLines(lngStartLine, strVBACode)
        End If
    End Sub

    '******************************************************************************************************
    '* Funktionzum Feststellen der aktuellen Prozedur (in Bearbeitung)
    '*
    '*****************************************************************************************************
    Public Function GetCurrentProcs(iLine As Integer, ByRef iStart As Integer,
        ByRef iEnd As Integer, ByRef sProcname As String,
        ByRef MyCodeModule As Microsoft.Vbe.Interop.CodeModule) As String

        ' HP receives the procedure kind from each ProcOfLine call and is passed back into
        ' ProcCountLines, so the line count is taken for the same kind of procedure that was
        ' found.
        Dim HP As Integer
        Dim i As Integer
        Dim lngLineNum As Integer
        Dim oCodeModule As Object
        Dim oCodePane As Microsoft.Vbe.Interop.CodePane
        Dim strOut As String

        ' The return value stays the empty string; the results come back only through iStart,
        ' iEnd, sProcname and MyCodeModule, which keep their incoming values if no procedure
        ' matches.
        strOut = ""

        oCodePane = gobjVBE.ActiveCodePane
        oCodeModule = oCodePane.CodeModule

        ' Procedures begin right after the declarations section, so the scan starts on the first
        ' line after it.
        lngLineNum = oCodeModule.CountOfDeclarationLines + 1

        ' Each pass jumps from one procedure's first line to the next by adding that procedure's
        ' line count; with 3 declaration lines the scan starts at 4, and a 6-line procedure there
        ' moves it to 10.
        Do While lngLineNum < oCodeModule.CountOfLines
            If iLine >= lngLineNum And iLine <= lngLineNum + oCodeModule.ProcCountLines(oCodeModule.ProcOfLine(lngLineNum, HP), HP) Then
                iStart = lngLineNum
                iEnd = oCodeModule.ProcCountLines(oCodeModule.ProcOfLine(lngLineNum, HP),
                                                       HP)

                sProcname = oCodeModule.ProcOfLine(lngLineNum, HP)

                ' Hands back the module the lines were counted in, so getCode reads from the same
                ' module.
                MyCodeModule = oCodeModule
            End If

            lngLineNum = lngLineNum + oCodeModule.ProcCountLines(oCodeModule.ProcOfLine(lngLineNum, HP), HP)

        Loop

        ' Only the local references are released; MyCodeModule still holds the module for the
        ' caller.
        oCodeModule = Nothing
        oCodePane = Nothing

        GetCurrentProcs = strOut
        Exit Function
    End Function

    '******************************************************************************************************
    '* Funktion zum auslesen des VBA Codes
    '*
    '*****************************************************************************************************
    Public Function getCode(iStart As Integer, iEnd As Integer,
                            MyCodeModule As Microsoft.Vbe.Interop.CodeModule,
                            strProc As String) As String
        Dim bolFound As Boolean
        Dim i As Integer
        Dim sString As String
        Dim sCode As String


        'declaration
        sCode = ""
        sString = ""
        bolFound = False

        'processing
        For i = iStart To (iEnd + iStart - 1)
            sString = MyCodeModule.Lines(i, 1)

            ' A line starts the copy only if it contains the procedure name and does not begin
            ' with an apostrophe or with "rem", so a name found inside a leading comment line is
            ' not taken as the header.
            If InStr(sString, strProc) > 0 Then
                If Trim(Left(sString, 1)) = "'" Or Trim(Left(sString, 3)) = "rem" Then
                Else
                    bolFound = True
                End If
            End If

            ' bolFound is never reset, so every line from the first match to the end of the range is
            ' copied, and lines above the match (such as comments before the header) are dropped.
            If bolFound = True Then
                ' Every copied line gets vbCrLf appended, so a non-empty result always ends with a
                ' line break.
                sCode = sCode & MyCodeModule.Lines(i, 1) & vbCrLf
            End If

        Next i

        'output
        getCode = sCode

    End Function


    '******************************************************************************************************
    '* Funkion überprüft, ob die Registry Access 14 kennt
    '*
    '*****************************************************************************************************
    Public Function ShowAccess2010() As Boolean

        Dim sRegistryKey As String
        Dim oReg As Microsoft.Win32.RegistryKey
        'Zum Auslesen der Values von der Registry
        Dim sName As String = ""
        Dim sVersion As String
        Const HKEY_LOCAL_MACHINE As Long = &H80000002


        sRegistryKey = "Software\\Microsoft\\Office\\14.0\\Access\\InstallRoot"
        ' OpenSubKey with False opens the key read-only and returns Nothing when the key does not
        ' exist, which leaves sName empty.
        oReg = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(sRegistryKey, False)

        If Not oReg Is Nothing Then
            ' GetValue falls back to the empty string when the Path value is missing, so a key
            ' without Path also leads to False.
            sName = oReg.GetValue("Path", "")
            oReg.Close()
        End If

        ' The result is True only when a non-empty Path value was read.
        If sName <> "" Then
            ShowAccess2010 = True
        Else
            ShowAccess2010 = False
        End If

    End Function


    '******************************************************************************************************
    '*  Funktion zum ermitteln welches Projekt geöffnet ist
    '*
    '*****************************************************************************************************
    Public Function GetProject() As String

        Dim intI As Long
        Dim enuI  As Long
        Dim objVBProject As Microsoft.Vbe.Interop.VBProject
        Dim strProject As String

        strProject = ""

        ' Any error jumps to the handler, which shows the number and description and still returns
        ' whatever strProject held at that point, possibly the empty string.
        On Error GoTo Err_GetProject

        intI = accessApplication.VBE.VBProjects.Count

        ' Hier gibt es ein Problem mim MDE !!!

        If IsMDE() Then
            ' For a compiled database the projects are not searched; this fixed project name is
            ' returned instead.
            strProject = "idbemde"
        Else
            ' Every project is compared; if several match the database file the last one wins, and
            ' with no match the empty string is returned.
            For enuI = 1 To intI
                objVBProject = accessApplication.VBE.VBProjects.Item(enuI)
                ' A project matches when its file path equals the full path of the current
                ' database.
                If objVBProject.FileName = accessApplication.CurrentDb.Name Then
                    strProject = objVBProject.Name
                End If
            Next
        End If

Err_Exit_GetProject:
        GetProject = strProject
        Exit Function

Err_GetProject:

        MsgBox("errNr: " & Err.Number & vbCrLf & "Beschr.: " & Err.Description)
        Resume Err_Exit_GetProject

    End Function

    '******************************************************************************************************
    '* Funktion überprüft ob die aktuelle DB als MDE läuft
    '*
    '*****************************************************************************************************
    Public Function IsMDE() As Boolean
        ' Returns:      =True if the database is an MDE
        '               =False if it is an MDB
        Dim prp As Microsoft.Office.Interop.Access.Dao.Property
        Dim dbs As Microsoft.Office.Interop.Access.Dao.Database


        dbs = accessApplication.CurrentDb()
        ' Starts as False, so a database without an MDE property counts as not compiled.
        IsMDE = False
        ' Errors while reading the properties are skipped and the loop moves on to the next
        ' property.
        On Error Resume Next
        For Each prp In dbs.Properties
            ' The loop stops at the first property named MDE either way; only the value "T" makes
            ' the result True.
            If prp.Name = "MDE" Then
                If prp.Value = "T" Then
                    IsMDE = True
                    Exit For
                Else
                    Exit For
                End If
            End If
        Next
    End Function

    '******************************************************************************************************
    '* Funktion fügt ein Modul mit VBA Code hinzu
    '*
    '*****************************************************************************************************
    Public Sub AddFunctions(strModulname As String, strVBACode As String, VBEProject As String,
                            Optional bolCodeTextdatei As Boolean = False, Optional bolWas As Boolean = True)

        Dim intT As Long
        Dim intZeile As Long
        Dim objModul As Microsoft.Vbe.Interop.VBComponent
        Dim objCodeModul As Microsoft.Vbe.Interop.CodeModule

        ' bolWas = True bedeutet Vbext_ct_StdModule
        ' bolWAs = Vfalse bedeutet Vbext_ct_ClassMod

        If bolWas Then
            intT = Microsoft.Vbe.Interop.vbext_ComponentType.vbext_ct_StdModule
        Else
            intT = Microsoft.Vbe.Interop.vbext_ComponentType.vbext_ct_ClassModule
        End If

        'get project
        objModul = accessApplication.VBE.VBProjects.Item(VBEProject).VBComponents.Add(intT)
        ' Add gives the component a default name, which is replaced here; FindModul can tell
        ' beforehand whether the new name is already taken.
        objModul.Name = strModulname

        'add code
        objCodeModul = objModul.CodeModule

        'add from file = true/ add manuel from code
        If bolCodeTextdatei = False Then
            intZeile = objCodeModul.CountOfLines + 1
            ' Appends after whatever lines the new module already has, so the passed code lands at
            ' its end.
            objCodeModul.InsertLines(intZeile, strVBACode)
        Else
            intZeile = objCodeModul.CountOfLines + 1
            ' In this branch strVBACode is a file path, and AddFromFile reads the code from that
            ' file into the module.
            objCodeModul.AddFromFile(strVBACode)
        End If

        objCodeModul = Nothing
        objModul = Nothing

    End Sub

    '******************************************************************************************************
    '* Funktion fügt ein Modul mit VBA Code hinzu
    '*
    '*****************************************************************************************************
    Public Sub AddFunctionsWE(strModulname As String, strVBACode As String, VBEProject As String,
                              Optional bolCodeTextdatei As Boolean = False, Optional bolWas As Boolean = True)

        Dim intT As Long
        Dim intZeile As Long
        Dim objModul As Microsoft.Vbe.Interop.VBComponent
        Dim objCodeModul As Microsoft.Vbe.Interop.CodeModule

        ' bolWas = True bedeutet Vbext_ct_StdModule
        ' bolWAs = Vfalse bedeutet Vbext_ct_ClassMod

        If bolWas Then
            intT = Microsoft.Vbe.Interop.vbext_ComponentType.vbext_ct_StdModule
        Else
            intT = Microsoft.Vbe.Interop.vbext_ComponentType.vbext_ct_ClassModule
        End If

        'get project
        objModul = gobjVBE.ActiveVBProject.VBE.VBProjects.Item(VBEProject).VBComponents.Add(intT)
        objModul.Name = strModulname

        'add code
        objCodeModul = objModul.CodeModule

        'add from file = true/ add manuel from code
        If bolCodeTextdatei = False Then
            intZeile = objCodeModul.CountOfLines + 1
            objCodeModul.InsertLines(intZeile, strVBACode)
        Else
            intZeile = objCodeModul.CountOfLines + 1
            objCodeModul.AddFromFile(strVBACode)
        End If

        objCodeModul = Nothing
        objModul = Nothing

    End Sub

    '******************************************************************************************************
    '* Funktion überprüft ob es das Modul im Projekt gibt
    '*
    '*****************************************************************************************************
    Public Function FindModulWE(strModulname As String, VBEProject As String) As Boolean

        Dim vbcTemp As Microsoft.Vbe.Interop.VBProject
        Dim intI As Long
        Dim enuI As Long
        Dim intAnzC As Long

        ' The loop compares each component name with strModulname and stops at the first match;
        ' with zero components it does not run and the function returns its default False.
        intAnzC = gobjVBE.ActiveVBProject.VBE.VBProjects.Item(VBEProject).VBComponents.Count

        For enuI = 1 To intAnzC
            If gobjVBE.ActiveVBProject.VBE.VBProjects.Item(VBEProject).VBComponents.Item(enuI).Name = strModulname Then
                FindModulWE = True
                Exit For
            Else
                FindModulWE = False
            End If
        Next
    End Function

    '******************************************************************************************************
    '* Funktion überprüft ob es das Modul im Projekt gibt
    '*
    '*****************************************************************************************************
    Public Function FindModul(strModulname As String, VBEProject As String) As Boolean

        Dim vbcTemp As Microsoft.Vbe.Interop.VBProject
        Dim intI As Long
        Dim enuI As Long
        Dim intAnzC As Long

        ' Same search as FindModulWE, but the project is reached through accessApplication.VBE.
        intAnzC = accessApplication.VBE.VBProjects.Item(VBEProject).VBComponents.Count

        For enuI = 1 To intAnzC
            If accessApplication.VBE.VBProjects.Item(VBEProject).VBComponents.Item(enuI).Name = strModulname Then
                FindModul = True
                Exit For
            Else
                FindModul = False
            End If
        Next
    End Function

    Public Sub KillModule(VBEProject As String)

        Dim intI As Long
        Dim enuI As Long
        Dim comTemp As Microsoft.Vbe.Interop.VBComponent
        Dim str As String

        ' Only the component with this fixed name is removed, whichever project is passed.
        str = "basRibbonCallbacks"

        intI = accessApplication.VBE.VBProjects.Item(VBEProject).VBComponents.Count

        For enuI = 1 To intI
            If accessApplication.VBE.VBProjects.Item(VBEProject).VBComponents(enuI).Name = str Then
                comTemp = accessApplication.VBE.VBProjects.Item(VBEProject).VBComponents(enuI)
                accessApplication.VBE.VBProjects.Item(VBEProject).VBComponents.Remove(comTemp)
                ' The loop ends right after Remove, because removing shifts the remaining indexes
                ' while intI still holds the old count.
                Exit For
            End If
        Next

    End Sub

    '******************************************************************************************************
    '* ziel ist es hier einen Check und einen Else zu machen
    '*
    '*****************************************************************************************************
    Public Function getOfficeVerweis(strVBEProject As String) As Boolean

        ' Errors from the check or the add are swallowed; the second CheckOfficeRef reports the
        ' outcome, so a failed add yields False instead of raising.
        On Error Resume Next

        If Not CheckOfficeRef(strVBEProject) Then
            AddRefOffice(strVBEProject)
        End If

        getOfficeVerweis = CheckOfficeRef(strVBEProject)

    End Function

    '******************************************************************************************************
    '* ziel ist es hier einen Check und einen Else zu machen
    '*
    '*****************************************************************************************************
    Public Function getStdoleVerweis(strVBEProject As String) As Boolean

        ' Same check, add and recheck pattern as getOfficeVerweis, applied to the stdole
        ' reference.
        On Error Resume Next

        If Not CheckStdoleRef(strVBEProject) Then
            AddRefStdole(strVBEProject)
        End If

        getStdoleVerweis = CheckStdoleRef(strVBEProject)

    End Function

    Public Sub AddRefOffice(strVBEProject As String)
        ' AddFromGuid adds the type library with this GUID at major version 2, minor version 4; an
        ' error here is absorbed by the caller's On Error Resume Next.
        accessApplication.VBE.VBProjects.Item(strVBEProject).References.AddFromGuid("{2DF8D04C-5BFA-101B-BDE5-00AA0044DE52}", 2, 4)
    End Sub

    Public Sub AddRefStdole(strVBEProject As String)
        ' Same as AddRefOffice, with major version 2 and minor version 0 for this GUID.
        accessApplication.VBE.VBProjects.Item(strVBEProject).References.AddFromGuid("{00020430-0000-0000-C000-000000000046}", 2, 0)
    End Sub

    '******************************************************************************************************
    '* Überprüft den Vrweis auf Microsoft Office 14.0
    '*
    '*****************************************************************************************************
    Public Function CheckOfficeRef(strVBEProject As String) As Boolean
        Dim ref As Microsoft.Vbe.Interop.Reference
        ' Matching is by the reference's Name rather than by GUID or version, so any reference
        ' named Office satisfies the check.
        CheckOfficeRef = False

        For Each ref In accessApplication.VBE.VBProjects.Item(strVBEProject).References
            If ref.Name = "Office" Then
                CheckOfficeRef = True
                Exit For
            End If
        Next
    End Function

    '******************************************************************************************************
    '* Überprüft den Verweis auf stdole
    '*
    '*****************************************************************************************************
    Public Function CheckStdoleRef(strVBEProject As String) As Boolean
        Dim ref As Microsoft.Vbe.Interop.Reference
        ' Matching is by the reference's Name only, so any reference named stdole satisfies the
        ' check.
        CheckStdoleRef = False

        For Each ref In accessApplication.VBE.VBProjects.Item(strVBEProject).References
            If ref.Name = "stdole" Then
                CheckStdoleRef = True
                Exit For
            End If
        Next
    End Function

End Module
