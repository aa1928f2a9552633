' Runs R in batch mode from a Windows app and exchanges data with it through files in a fresh temp
' folder. Setpath must run first: it rebuilds the folder, copies in the shipped .RData workspace
' and finds R.exe. Callers then Open, Write or WriteLine an R script into temp.R, and call Exec to
' run it. They afterwards read report, data, label, result and log files back. A MARK.txt written
' before each run and still present afterwards is treated as a failed run.
Imports System.IO


Public Class Rbat
    ''' <summary>
    ''' Shared by the script writer, MarkDir and WriteCall, each of which reopens it, so the script
    ''' must be fully written before Exec.
    ''' </summary>
    Dim myFileWriter As StreamWriter
    Dim Rpath As String
    Public dir As System.IO.DirectoryInfo
    Public reporttext As String
    Public datatext As String
    Public cdir As System.IO.DirectoryInfo
    Public tempdir As String
    Public head() As String
    Public labels() As String
    ''' <summary>
    ''' Set to 1 when MARK.txt is present and 0 otherwise, by ReadReport and SetError.
    ''' </summary>
    Public err As Integer = 0


    Public Sub Setpath()

        Dim openFile As New OpenFileDialog

        Dim rloc As String
        tempdir = System.IO.Path.GetTempPath()
        ' The trailing separator lets later paths append file names directly, as in tempdir &
        ' "temp.R".
        tempdir += "burrlioz" & IO.Path.DirectorySeparatorChar

        ' Wiping the folder keeps outputs from an earlier run, such as report.txt or MARK.txt,
        ' from being read as current results.
        If My.Computer.FileSystem.DirectoryExists(tempdir) Then My.Computer.FileSystem.DeleteDirectory(tempdir, FileIO.DeleteDirectoryOption.DeleteAllContents)
        System.IO.Directory.CreateDirectory(tempdir)


        Dim mydir As DirectoryInfo
        mydir = New DirectoryInfo(Application.StartupPath + "\Rtemp")
        If mydir.Exists Then
            dir = mydir
        Else
            MsgBox("No R functions - corrupt installation.  Reinstall.")
        End If

        If IO.File.Exists(tempdir + "\.RData") Then IO.File.Delete(tempdir + "\.RData")

        ' R CMD BATCH restores .RData from its working directory by default, so this copy makes
        ' the shipped R functions available to the script.
        If dir IsNot Nothing AndAlso IO.File.Exists(dir.ToString() + "\.RData") Then
            System.IO.File.Copy(dir.ToString() + "\.RData", tempdir + ".RData")
        Else
            MsgBox("No R functions - corrupt installation.  Reinstall.")
        End If

        If IO.File.Exists(tempdir + "\labels.txt") Then IO.File.Delete(tempdir + "\labels.txt")


        ' The machine-wide key is checked before the per-user key; GetValue gives Nothing when the
        ' key or value is absent.
        Dim installPath As String = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\R-core\R", "InstallPath", Nothing)
        rloc = Nothing
        If Not String.IsNullOrEmpty(installPath) Then
            rloc = installPath + "\bin\R.exe"
        Else
            installPath = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\R-core\R", "InstallPath", Nothing)
            If Not String.IsNullOrEmpty(installPath) Then
                rloc = installPath + "\bin\R.exe"
            End If
        End If

        ' If the dialog is cancelled, FileName is an empty string, so Rpath stays empty.
        If String.IsNullOrEmpty(rloc) Then
            MsgBox("cannot find location of R.exe, please select location")
            openFile.ShowDialog()
            rloc = openFile.FileName

        End If
        Rpath = rloc


    End Sub

    Public Sub Write(ByVal str As String)
        myFileWriter.Write(str)
    End Sub
    Public Sub WriteLine(ByVal str As String)

        myFileWriter.WriteLine(str)
    End Sub
    ''' <summary>
    ''' Runs the script synchronously: it closes temp.R, records the command in CALL.txt, plants
    ''' MARK.txt and then blocks until R exits.
    ''' </summary>
    Public Sub Exec()
        myFileWriter.Close()


        Dim proc As Process
        Dim proc_info As ProcessStartInfo
        Dim R_CMD As String

        ' Each path is wrapped in quotes so a temp path containing spaces reaches R as one
        ' argument.
        R_CMD = "CMD BATCH """ & tempdir & "temp.R "" """ & tempdir & "temp.Rout"""
        proc_info = New ProcessStartInfo(Rpath, R_CMD)
        proc_info.WorkingDirectory = tempdir
        WriteCall(Rpath, R_CMD, tempdir)
        proc_info.CreateNoWindow = True
        proc_info.UseShellExecute = False
        ' MARK.txt is written last, immediately before launch, so its presence afterwards is what
        ' the readers test for failure.
        MarkDir()

        Cursor.Current = Cursors.WaitCursor
        proc = Process.Start(proc_info)
        proc.WaitForExit()
        MessageBox.Show("R call completed")
        Cursor.Current = Cursors.Default

    End Sub
    ''' <summary>
    ''' Passing False overwrites any earlier temp.R. ASCII encoding turns non-ASCII characters into
    ''' '?'.
    ''' </summary>
    Public Sub Open()
        myFileWriter = My.Computer.FileSystem.OpenTextFileWriter(tempdir & "\temp.R", False, System.Text.Encoding.ASCII)

    End Sub
    Public Sub Close()
        myFileWriter.Close()
    End Sub
    ''' <summary>
    ''' On failure it loads R's transcript temp.Rout in place of report.txt and deletes labels.txt,
    ''' so stale labels are not read.
    ''' </summary>
    Public Sub ReadReport()

        Dim tr As TextReader
        If IO.File.Exists(tempdir & "\MARK.txt") Then
            MessageBox.Show("Error -  see log window")
            If IO.File.Exists(tempdir & "\labels.txt") Then IO.File.Delete(tempdir & "\labels.txt")

            err = 1
            tr = New StreamReader(tempdir & "\temp.Rout")
        Else
            tr = New StreamReader(tempdir & "\report.txt")
            err = 0
        End If
        reporttext = tr.ReadToEnd
        tr.Close()
    End Sub
    ''' <summary>
    ''' The path is used as given, not under tempdir. Only the first line is read and split on
    ''' commas without quote handling, so a line such as a,b,c gives three entries.
    ''' </summary>
    Public Sub header(ByVal file As String)
        Dim tr As TextReader
        tr = New StreamReader(file)
        head = tr.ReadLine.Split(","c)
        tr.Close()
    End Sub

    ''' <summary>
    ''' The argument is a name relative to tempdir, for example labels.txt.
    ''' </summary>
    Public Sub readlabels(ByVal file As String)
        Dim tr As TextReader
        tr = New StreamReader(tempdir & file)
        labels = tr.ReadToEnd.Split(","c)
        tr.Close()
    End Sub

    Public Sub SetError()
        If IO.File.Exists(tempdir & "\MARK.txt") Then
            err = 1
        Else
            err = 0
        End If
    End Sub
    ''' <summary>
    ''' DATA.txt is read only when SetError finds no MARK.txt; on failure datatext keeps its
    ''' previous value.
    ''' </summary>
    Public Sub ReadData()
        SetError()
        If err = 0 Then

            Dim tr As TextReader
            tr = New StreamReader(tempdir & "\DATA.txt")
            datatext = tr.ReadToEnd
            tr.Close()
        End If
    End Sub
    Public Sub MarkDir()
        myFileWriter = My.Computer.FileSystem.OpenTextFileWriter(tempdir & "\MARK.txt", False, System.Text.Encoding.ASCII)
        myFileWriter.Write("Z")
        myFileWriter.Close()
    End Sub
    Public Sub WriteCall(ByVal program As String, ByVal arguments As String, ByVal workingDirectory As String)

        myFileWriter = My.Computer.FileSystem.OpenTextFileWriter(tempdir & "\CALL.txt", False, System.Text.Encoding.ASCII)
        myFileWriter.Write(program)
        myFileWriter.Write(" ")
        myFileWriter.Write(arguments)
        myFileWriter.WriteLine()
        myFileWriter.WriteLine(workingDirectory)
        myFileWriter.Close()

    End Sub
    ''' <summary>
    ''' Splits the whole file on colons, so a file holding 0.5:12 yields the two strings 0.5 and 12.
    ''' </summary>
    Public Function ReadResult()
        Dim tr As TextReader
        tr = New StreamReader(tempdir & "presult.txt")
        Dim fields
        fields = tr.ReadToEnd.Split(":"c)
        tr.Close()
        Return fields
    End Function
    Public Function ReadLog()
        Dim tr As TextReader
        tr = New StreamReader(tempdir & "LOGFILE")
        Dim str As String
        str = tr.ReadToEnd
        tr.Close()
        Return str
    End Function
    ''' <summary>
    ''' Removing LOGFILE keeps ReadLog from showing text left over from an earlier run.
    ''' </summary>
    Public Sub ClearLog()
        If IO.File.Exists(tempdir & "\LOGFILE") Then IO.File.Delete(tempdir & "\LOGFILE")
    End Sub

End Class
