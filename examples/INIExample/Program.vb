' The INIControl library from a caller: select a file, write, read, delete, back up.
Module Program
    Sub Main()
        ' Everything goes in an INIExample folder under the user's temp path, which is created if
        ' it is missing.
        Dim Folder As String = Path.Combine(Path.GetTempPath(), "INIExample")
        Directory.CreateDirectory(Folder)
        Dim Ini As String = Path.Combine(Folder, "settings.ini")
        Dim Backup As String = Path.Combine(Folder, "settings.bak")
        ' The old backup is removed, so the printout below shows only this run's copy.
        If File.Exists(Backup) Then File.Delete(Backup)

        ' After SelectINI, the shared calls below work on this file without naming it again.
        INIControl.INIControl.SelectINI(Ini)
        INIControl.INIControl.WriteINI("Window", "Width", "800")
        INIControl.INIControl.WriteINI("Window", "Height", "600")
        INIControl.INIControl.WriteINI("User", "Name", "Ada")
        Console.WriteLine("Window/Width = " & INIControl.INIControl.ReadINI("Window", "Width"))
        Console.WriteLine("User/Name = " & INIControl.INIControl.ReadINI("User", "Name"))
        ' The third argument passes a fallback value for a key that was never written.
        Console.WriteLine("User/Missing = " & INIControl.INIControl.ReadINI("User", "Missing", "(default)"))

        INIControl.INIControl.DeleteKey("Window", "Height")
        Console.WriteLine("after DeleteKey, Window/Height = " & INIControl.INIControl.ReadINI("Window", "Height", "(gone)"))
        INIControl.INIControl.DeleteSection("User")
        Console.WriteLine("after DeleteSection, User/Name = " & INIControl.INIControl.ReadINI("User", "Name", "(gone)"))

        ' The backup is taken after the deletions, so it should no longer hold Height or the User
        ' section.
        INIControl.INIControl.CreateBackup(Backup)
        Console.WriteLine("backup holds:" & vbNewLine & File.ReadAllText(Backup))
        ' DeleteINI is called on an instance, unlike the shared calls above; the final line prints
        ' whether the file still exists.
        Dim Control As New INIControl.INIControl()
        Control.DeleteINI()
        Console.WriteLine("INI file exists after DeleteINI: " & File.Exists(Ini))
    End Sub
End Module
