' The INIControl library, through its own Shared members.
<Collection("INI")>
Public Class INIControlTests
    ''' <summary>
    ''' Each test gets its own folder, named by a fresh GUID under the temp path, because xUnit
    ''' builds a new instance of the class for every test; one test's file never shows up in
    ''' another's.
    ''' </summary>
    Private ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "INIControlTests", Guid.NewGuid().ToString("N"))
    Private ReadOnly Ini As String

    Public Sub New()
        Directory.CreateDirectory(Folder)
        Ini = Path.Combine(Folder, "test.ini")
        ' Only the path is selected here and nothing is written, so the file does not exist yet.
        ' The missing-file test relies on that. The selection lives in shared state, which is why
        ' the class sits in a collection that runs its tests one at a time.
        INIControl.SelectINI(Ini)
    End Sub

    <Fact>
    Public Sub WriteCreatesTheFileAndReadGivesValuesBack()
        INIControl.WriteINI("Window", "Width", "800")
        INIControl.WriteINI("User", "Name", "Ada")
        ' Writing the same key again replaces its value, so the read below expects "1024" rather
        ' than "800".
        INIControl.WriteINI("Window", "Width", "1024")
        Assert.True(File.Exists(Ini))
        Assert.Equal("1024", INIControl.ReadINI("Window", "Width"))
        Assert.Equal("Ada", INIControl.ReadINI("User", "Name"))
        Assert.Equal("fallback", INIControl.ReadINI("User", "Missing", "fallback"))
        Assert.Equal("", INIControl.ReadINI("Nowhere", "Name"))
    End Sub

    <Fact>
    Public Sub NoSelectionOrMissingFileGivesNothing()
        ' The file has not been written yet, so the read gives Nothing even though a fallback is
        ' passed. After the selection is emptied, it gives Nothing as well.
        Assert.Null(INIControl.ReadINI("Window", "Width", "fallback"))
        INIControl.SelectINI("")
        Assert.Null(INIControl.ReadINI("Window", "Width", "fallback"))
    End Sub

    <Fact>
    Public Sub DeleteKeyAndDeleteSection()
        INIControl.WriteINI("Window", "Width", "800")
        INIControl.WriteINI("Window", "Height", "600")
        INIControl.WriteINI("User", "Name", "Ada")
        INIControl.DeleteKey("Window", "Height")
        Assert.Equal("gone", INIControl.ReadINI("Window", "Height", "gone"))
        Assert.Equal("800", INIControl.ReadINI("Window", "Width"))
        INIControl.DeleteSection("User")
        Assert.Equal("gone", INIControl.ReadINI("User", "Name", "gone"))
        ' Deleting a section removes its header line from the file, not only the keys under it.
        Assert.DoesNotContain("[User]", File.ReadAllText(Ini))
    End Sub

    <Fact>
    Public Sub BackupCopiesAndDeleteRemovesTheFile()
        INIControl.WriteINI("Window", "Width", "800")
        Dim Backup As String = Path.Combine(Folder, "backup.ini")
        INIControl.CreateBackup(Backup)
        Assert.Equal(File.ReadAllText(Ini), File.ReadAllText(Backup))
        ' DeleteINI is an instance method, which is why a new INIControl is created to call it. It
        ' removes the selected file and leaves the backup copy in place.
        Call New INIControl().DeleteINI()
        Assert.False(File.Exists(Ini))
        Assert.True(File.Exists(Backup))
    End Sub
End Class

' SelectedINI is shared: the tests of this class must not run beside each other.
<CollectionDefinition("INI", DisableParallelization:=True)>
Public Class IniCollection
End Class
