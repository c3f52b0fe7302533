' Shared helpers that resize 33-pixel buttons, grant a user Modify rights on a folder, and copy
' the mfplat.dll variant that matches the running Windows version into the application folder.
Imports System.Security.AccessControl
Imports System.IO

Module modGeneral
    ''' <summary>
    ''' button is late-bound, so any object with settable Width and Height works.
    ''' </summary>
    Public Sub effectOn33(ByVal button)
        button.Width = 30
        button.Height = 30
    End Sub
    ''' <summary>
    ''' Restores the 33x33 size that effectOn33 shrinks to 30x30.
    ''' </summary>
    Public Sub effectOff33(ByVal button)
        button.Width = 33
        button.Height = 33
    End Sub
   
    ''' <summary>
    ''' Merges an Allow rule for Modify, inherited by subfolders and files, into the folder's
    ''' existing ACL and writes the ACL back. The caller needs permission to change that ACL, or
    ''' SetAccessControl throws.
    ''' </summary>
    Public Sub setPer(ByVal folder As String, ByVal user As String)
        Dim DirInfo As DirectoryInfo = New DirectoryInfo(folder)
        Dim DirAcl As DirectorySecurity = DirInfo.GetAccessControl()
        DirAcl.AddAccessRule(New FileSystemAccessRule(user, FileSystemRights.Modify, _
                        InheritanceFlags.ContainerInherit Or InheritanceFlags.ObjectInherit, _
                        PropagationFlags.None, AccessControlType.Allow))
        DirInfo.SetAccessControl(DirAcl)
       
    End Sub
  
    ''' <summary>
    ''' Finds the first word in the OS name equal to "Windows", ignoring case, and maps the next
    ''' word: "XP" to "xp", and "7" or "Vista" to "7". For "Microsoft Windows 7 Professional", ver
    ''' becomes "7" and mfplat\7\mfplat.dll overwrites mfplat.dll in the startup folder. Any other
    ''' version copies nothing.
    ''' </summary>
    Public Sub ChkVersion()
        Dim arrStr() As String = Split(My.Computer.Info.OSFullName, " ")
        Dim ver As String = ""
        Dim i As Integer

        For i = 0 To UBound(arrStr)

            If StrComp(arrStr(i), "Windows", vbTextCompare) = 0 Then

                If StrComp(arrStr(i + 1), "xp", vbTextCompare) = 0 Then
                    ver = "xp"
                ElseIf StrComp(arrStr(i + 1), "7", vbTextCompare) = 0 Then
                    ver = "7"
                ElseIf StrComp(arrStr(i + 1), "vista", vbTextCompare) = 0 Then
                    ver = "7"
                End If
                Exit For
            End If
         

        Next
        
        If ver <> "" Then
            File.Copy(Application.StartupPath & "\mfplat\" & Trim(ver) & "\mfplat.dll", Application.StartupPath & "\mfplat.dll", True)
        End If

    End Sub
End Module
