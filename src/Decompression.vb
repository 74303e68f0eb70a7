''' <summary>
''' Unpacks seven zip archives found in the folder shown by ServerLauncher's LabelFileLocation
''' label, then deletes them. Each archive is opened as a Shell32 folder, and its items are copied
''' either into that folder or into its tools subfolder, one archive after another. The deletes run
''' only after all copies. The label text is read again for every path, so it must hold the target
''' folder path and stay unchanged for the whole call.
''' </summary>
Public Class Decompression

    ''' <summary>
    ''' Each of the seven blocks repeats the same three steps and differs only in archive name and
    ''' destination.
    ''' </summary>
    Sub UnzipFiles()

        'Unzips all the files.
        Dim objShell As Shell32.Shell
        Dim objInZip As Shell32.Folder
        Dim objOutFolder As Shell32.Folder

        'SphereWin32 = extract to location
        objShell = New Shell32.Shell
        ' NameSpace turns a path into a shell Folder, and the result is used without a check, so
        ' the destination and the archive must both exist.
        objOutFolder = objShell.NameSpace(ServerLauncher.LabelFileLocation.Text)
        objInZip = objShell.NameSpace(ServerLauncher.LabelFileLocation.Text & "\spherewin32.zip")
        objOutFolder.CopyHere(objInZip.Items, 256)

        'SCP = extract to location
        objShell = New Shell32.Shell
        objOutFolder = objShell.NameSpace(ServerLauncher.LabelFileLocation.Text)
        objInZip = objShell.NameSpace(ServerLauncher.LabelFileLocation.Text & "\SCP-NightlyFriday.zip")
        objOutFolder.CopyHere(objInZip.Items, 256)

        'Vscp = tools folder
        objShell = New Shell32.Shell
        ' The tools subfolder is not created here, so it must already exist under the location.
        objOutFolder = objShell.NameSpace(ServerLauncher.LabelFileLocation.Text & "\tools")
        objInZip = objShell.NameSpace(ServerLauncher.LabelFileLocation.Text & "\vscp.zip")
        objOutFolder.CopyHere(objInZip.Items, 256)

        'axis = tools folder
        objShell = New Shell32.Shell
        objOutFolder = objShell.NameSpace(ServerLauncher.LabelFileLocation.Text & "\tools")
        objInZip = objShell.NameSpace(ServerLauncher.LabelFileLocation.Text & "\axis.zip")
        objOutFolder.CopyHere(objInZip.Items, 256)

        'vCrypter = tools folder
        objShell = New Shell32.Shell
        objOutFolder = objShell.NameSpace(ServerLauncher.LabelFileLocation.Text & "\tools")
        objInZip = objShell.NameSpace(ServerLauncher.LabelFileLocation.Text & "\vcrypter.zip")
        objOutFolder.CopyHere(objInZip.Items, 256)

        'sphereservice = extract to location
        objShell = New Shell32.Shell
        objOutFolder = objShell.NameSpace(ServerLauncher.LabelFileLocation.Text)
        objInZip = objShell.NameSpace(ServerLauncher.LabelFileLocation.Text & "\sphereservice.zip")
        objOutFolder.CopyHere(objInZip.Items, 256)

        'Gump Studio = tools folder
        objShell = New Shell32.Shell
        objOutFolder = objShell.NameSpace(ServerLauncher.LabelFileLocation.Text & "\tools")
        objInZip = objShell.NameSpace(ServerLauncher.LabelFileLocation.Text & "\GumpStudio.zip")
        objOutFolder.CopyHere(objInZip.Items, 256)

        'Deletes files
        System.IO.File.Delete(ServerLauncher.LabelFileLocation.Text & "\spherewin32.zip")
        ' An exception from any copy above ends the method before these deletes run, so no archive
        ' is removed.
        System.IO.File.Delete(ServerLauncher.LabelFileLocation.Text & "\SCP-NightlyFriday.zip")
        System.IO.File.Delete(ServerLauncher.LabelFileLocation.Text & "\vscp.zip")
        System.IO.File.Delete(ServerLauncher.LabelFileLocation.Text & "\axis.zip")
        System.IO.File.Delete(ServerLauncher.LabelFileLocation.Text & "\vcrypter.zip")
        System.IO.File.Delete(ServerLauncher.LabelFileLocation.Text & "\sphereservice.zip")
        System.IO.File.Delete(ServerLauncher.LabelFileLocation.Text & "\GumpStudio.zip")

    End Sub

End Class
