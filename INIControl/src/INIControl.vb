' Wraps the Windows INI profile functions in shared helpers that read, write and delete keys and
' sections, and that copy or delete the whole file. Every operation works on the one path held in
' SelectedINI, so SelectINI must be called first. Until then reads return Nothing and the other
' calls stop early. Exceptions caught inside the helpers are shown in a message box and not
' rethrown.
Imports System
Imports System.IO
Imports System.Runtime.InteropServices.Marshal
Imports System.Runtime.InteropServices




Public Class INIControl


    ''' <summary>
    ''' Shared by every caller, so selecting a file changes the target of all later calls. In VB,
    ''' Nothing compares equal to "", so an unset field also counts as no selection.
    ''' </summary>
    Public Shared SelectedINI As String

    ''' <summary>
    ''' This is the ANSI entry point. The String passed as lpReturnedString serves as a preallocated
    ''' buffer that the API fills in place.
    ''' </summary>
    Private Declare Function GetPrivateProfileString Lib "kernel32" Alias "GetPrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As String, ByVal nSize As Integer, ByVal lpFileName As String) As Integer

    ''' <summary>
    ''' When lpString is Nothing, the key is removed instead of written, and DeleteKey relies on
    ''' this.
    ''' </summary>
    Private Declare Function WritePrivateProfileString Lib "kernel32" Alias "WritePrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, <MarshalAs(UnmanagedType.LPStr)> ByVal lpString As String, ByVal lpFileName As String) As Integer

    'Optional :  Also can be used for deleting section
    Private Declare Function DeletePrivateProfileSection Lib "kernel32" Alias "WritePrivateProfileStringA" (ByVal Section As String, ByVal NoKey As Integer, ByVal NoSetting As Integer, ByVal FileName As String) As Integer

    Public Shared Sub SelectINI(ByVal INI As String)
        'This will select the INI to be used
        SelectedINI = INI
    End Sub

    ''' <summary>
    ''' If no file is selected or the file is missing, the result is Nothing. Otherwise it is the
    ''' stored value, or DefaultValue when the key is absent.
    ''' </summary>
    Public Shared Function ReadINI(ByVal Section As String, ByVal Key As String, Optional ByVal DefaultValue As String = "", Optional ByVal BufferSize As Integer = 1024) As String
        Dim BufferValue As String
        Dim Length As Integer
        Try
            ' No selection or a missing file gives Nothing, not DefaultValue.
            If SelectedINI = "" Then
                Return Nothing
            End If
            If Not File.Exists(SelectedINI) Then
                Return Nothing
            End If
        Catch ex As Exception
            ' If a check throws, the message is shown and the read still goes ahead.
            MsgBox(ex.Message)
        End Try
        ' Fills the buffer with BufferSize spaces so that the API has room to copy the value into
        ' it.
        BufferValue = Space(BufferSize)
        ' Returns the count of characters copied, without the terminator. DefaultValue comes back
        ' when the key is missing, and values longer than BufferSize - 1 are cut short. The
        ' default of 1024 gives at most 1023 characters.
        Length = GetPrivateProfileString(Section, Key, DefaultValue, BufferValue, BufferSize, SelectedINI)
        ' Trims the unused padding. For example, a 5-character value returns Length 5, so only
        ' "abcde" is kept out of the 1024 characters.
        Return Left(BufferValue, Length)
    End Function

    Public Shared Sub WriteINI(ByVal Section As String, ByVal Key As String, ByVal KeyValue As String)
        Try
            If SelectedINI = "" Then
                Exit Sub
            End If
            ' For a bare file name such as "settings.ini", GetDirectoryName gives "".
            ' Directory.Exists("") is False, so such a path is never written.
            Dim Directory As String = System.IO.Path.GetDirectoryName(SelectedINI)
            If Not System.IO.Directory.Exists(Directory) Then Exit Sub

            If Not File.Exists(SelectedINI) Then
            End If

            'Create the file if not
            Dim FileNumber As Short
            ' Opening in Binary mode creates the file if it is missing and leaves existing content
            ' untouched, so the file exists before the API writes to it.
            FileNumber = FreeFile()
            FileOpen(FileNumber, SelectedINI, OpenMode.Binary, OpenAccess.ReadWrite, OpenShare.LockReadWrite)
            FileClose(FileNumber)

            WritePrivateProfileString(Section, Key, KeyValue, SelectedINI)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    Public Shared Sub DeleteKey(ByVal Section As String, ByVal Key As String)
        Try
            If SelectedINI = "" Then
                Exit Sub
            End If
            Dim Directory As String = System.IO.Path.GetDirectoryName(SelectedINI)
            If Not System.IO.Directory.Exists(Directory) Then Exit Sub
            ' Passing Nothing as the value deletes only this key and leaves the rest of the
            ' section in place.
            WritePrivateProfileString(Section, Key, Nothing, SelectedINI)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Public Shared Sub DeleteSection(ByVal Section As String)
        Try
            If SelectedINI = "" Then
                MsgBox("DeleteSection() Error : Couldnt Delete Section " & Section & "In File '" & SelectedINI & "'", MsgBoxStyle.Critical, "")
                Exit Sub
            End If

            If Not File.Exists(SelectedINI) Then Exit Sub
            ' Both zeros reach the API as null key and value, which removes the whole section.
            DeletePrivateProfileSection(Section, 0, 0, SelectedINI)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    Public Shared Sub CreateBackup(ByVal BackupLocation As String, Optional ByVal ShowErrors As Boolean = False)
        Try
            If SelectedINI = "" Then
                If ShowErrors Then
                End If
                Exit Sub
            End If

            ' GetFullPath resolves a relative backup path against the current directory before its
            ' folder is checked.
            Dim Directory As String = System.IO.Path.GetDirectoryName(System.IO.Path.GetFullPath(BackupLocation))
            If Not System.IO.Directory.Exists(Directory) Then
                If ShowErrors Then
                    MsgBox("Create INI Backup Error : Couldnt Find Folder '" & BackupLocation & "' Maybe Wrong Selected? WARRNING : INI File name must be contained .", MsgBoxStyle.Critical, "")
                End If
                Exit Sub
            End If
            ' File.Copy does not overwrite. If the backup file already exists, it throws, and the
            ' message is shown whatever ShowErrors is set to.
            File.Copy(SelectedINI, BackupLocation)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' This is an instance method, unlike the others, so it needs an INIControl object even though
    ''' it uses the shared path.
    ''' </summary>
    Public Sub DeleteINI(Optional ByVal ShowErrors As Boolean = False)
        If SelectedINI = "" Then
            If ShowErrors Then MsgBox("INI File Could Not Be Deleted. Maybe not Selected? Ways to fix this bug if not selected is to edit the code and in the sub where the action was meant please add this code :" & vbNewLine & "SelectINI(INI NAME HERE)", MsgBoxStyle.Exclamation, "Couldnt Delete INI File")
            Exit Sub
        End If
        Try
            If Not File.Exists(SelectedINI) Then
                If ShowErrors Then MsgBox("Error On DeleteINI , couldnt find '" & SelectedINI & "' Procces Wont Contineu", MsgBoxStyle.Critical, "Critical Error On Create INI")
                Exit Sub
            End If
            File.Delete(SelectedINI)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
