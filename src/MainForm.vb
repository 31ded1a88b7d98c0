' Keeps a queue of disc-image conversion jobs in a grid bound to a dataset table, runs one
' external tool per job on a background worker, and saves the queue to a database when the window
' closes. Adding a file fills JobP, then AddNew raises TableNewRow, whose handler copies JobP into
' the new row with a fresh GUID string in row.Код and status "Waiting". StartAction and
' DoWorkCompleteAction mark the current row "Encoding", copy it into Job with GetJob("start") and
' start the worker, which runs ciso, jiso or daxcr and waits for it to exit. On completion the row
' whose Код equals Job.Key is removed and the next current row is started while rows remain. Stop
' sets Stopped, puts the running row back to "Waiting", clears Job.Key and kills the tools by
' process name. Option changes are written to Settings only when their control has the focus, so
' values assigned by code are not written back.
Partial Public Class MainForm

    ''' <summary>
    ''' Copy of the row being processed. GetJob("start") fills it before each worker run, and its
    ''' Key is how DoWorkCompleteAction, StopJob and DeleteSelectedJob find or protect that row;
    ''' StopJob sets Key to "".
    ''' </summary>
    Dim Job As Job
    ''' <summary>
    ''' Values for the next row. They must be set before any AddNew, because
    ''' jobsDataTable_TableNewRow reads them into the row that AddNew creates.
    ''' </summary>
    Dim JobP As JobP
    Dim Calc As New Calculate
    Dim Lang As New Language
    Dim Settings As New Settings
    ''' <summary>
    ''' Declared WithEvents so that TableNewRow can fill new rows; MainForm_Load assigns it before
    ''' LoadData.
    ''' </summary>
    Dim WithEvents jobsDataTable As JobListDataSet.JobListDataTable
    ''' <summary>
    ''' Set during a fill or update so that SaveData returns 0 without writing while one is in
    ''' progress; both data methods clear it in Finally.
    ''' </summary>
    Dim IsUpdating As Boolean = False
    ''' <summary>
    ''' True after Stop, or on closing while a job runs. It makes StopJob kill the tools and delete
    ''' the output, and it makes DoWorkCompleteAction end the run instead of starting the next row.
    ''' </summary>
    Dim Stopped As Boolean = False
    ''' <summary>
    ''' Renames game folders on a connected PSP drive. Only folders that have a twin with "%"
    ''' appended are renamed, both with the same new name, and the count is shown in a popup; with
    ''' no PSP drive found, the popup asks for one to be connected.
    ''' </summary>
    Private Sub RepairIcons()
        Dim DirectoryCount As Integer
        Dim PathPsp = ""
        Dim drives() As System.IO.DriveInfo

        drives = System.IO.DriveInfo.GetDrives()

        For Each dr As System.IO.DriveInfo In drives
            ' The loop keeps overwriting PathPsp, so when several removable drives hold PSP\GAME,
            ' the last one in GetDrives order is used. And evaluates Directory.Exists for every
            ' drive, not only removable ones.
            If dr.DriveType = IO.DriveType.Removable And IO.Directory.Exists(dr.Name & "PSP\GAME") Then PathPsp = dr.Name
        Next

        If PathPsp <> "" Then
            Dim PSPDirectories() As String = System.IO.Directory.GetDirectories(PathPsp & "PSP\GAME")
            Dim PSPDirectory, NewPSPDirectory As String

            For Each PSPDirectory In PSPDirectories
                ' Folders without a "%" twin are left as they are and are not counted.
                If IO.Directory.Exists(PSPDirectory & "%") Then
                    ' GetDirectories returns full paths, so only the part after the last backslash
                    ' is kept as the name.
                    NewPSPDirectory = PSPDirectory.Substring(PSPDirectory.LastIndexOf("\") + 1)

                    ' The folder name is upper-cased, prefixed with "__SCE__" and padded with
                    ' underscores to 14 characters; a longer name gets none. For example, a
                    ' 5-character name "ABCDE" becomes "__SCE__ABCDE_________". The "%" twin is
                    ' renamed with the same suffix so the pair stays matched.
                    System.IO.Directory.Move(PSPDirectory, PathPsp & "PSP\GAME\__SCE__" & NewPSPDirectory.ToUpper & Microsoft.VisualBasic.Left("______________", Math.Max(0, 14 - Microsoft.VisualBasic.Len(NewPSPDirectory))))
                    System.IO.Directory.Move(PSPDirectory & "%", PathPsp & "PSP\GAME\%__SCE__" & NewPSPDirectory.ToUpper & Microsoft.VisualBasic.Left("______________", Math.Max(0, 14 - Microsoft.VisualBasic.Len(NewPSPDirectory))))
                    DirectoryCount += 1
                End If
            Next
            ' The count is appended to the localized text and is zero when no folder matched.
            PopupNotifier1.ContentText = Lang.Repaired & CStr(DirectoryCount)
            PopupNotifier1.Popup()
        Else
            PopupNotifier1.ContentText = Lang.ConnectPSP()
            PopupNotifier1.Popup()

        End If
    End Sub

    ''' <summary>
    ''' Commits grid edits, then opens a Save dialog seeded with the current row's output path and
    ''' filtered by the format in cbxFormat, for example "CSO files|*.cso". On OK the row gets the
    ''' new path and its file name; Cancel leaves the row unchanged. Any exception, including one
    ''' from having no current row, is shown in a message box.
    ''' </summary>
    Public Sub SaveAction()
        Dim row As JobListDataSet.JobListRow
        Dim OriginalOutFile As String
        Try
            OriginalOutFile = ""

            Me.JobListBindingSource.EndEdit()
            Dim drv As DataRowView = CType(Me.JobListBindingSource.Current, DataRowView)
            row = DirectCast(drv.Row, JobListDataSet.JobListRow)
            OriginalOutFile = row.OutputFile
            SaveFileDialog1.Filter = cbxFormat.Text & " files|*." & cbxFormat.Text.ToLower
            SaveFileDialog1.Title = Lang.SelectNewFileName()
            SaveFileDialog1.FileName = OriginalOutFile

            If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                row.OutputFile = SaveFileDialog1.FileName
                row.OutputName = Calc.GetFullName(SaveFileDialog1.FileName)
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        End Try
    End Sub

    ''' <summary>
    ''' Lets the user pick an image file and queues it through AddFileAction. The last chosen file
    ''' path is kept in Settings "OpenPath", and the dialog starts in its folder after
    ''' Calc.SearchExistsDir has processed that folder.
    ''' </summary>
    Public Sub AddISO()
        Dim inPath, inDir As String
        Try
            With OpenFileDialog1
                .Filter = "ISO JSO CSO DAX files" & "|*.iso;*.cso;*.dax;*.jso"
                .Title = "Select ISO, JSO, CSO or DAX file:"
                .FileName = ""

                inPath = Settings.GetString("OpenPath")
                If inPath <> "" Then

                    inDir = Calc.GetPath(inPath)
                    inDir = Calc.SearchExistsDir(inDir)

                    ' The folder is used only when its text is longer than two characters, so an
                    ' empty result, or a bare drive such as "C:", leaves FileName empty.
                    If Len(inDir) > 2 Then .FileName = inDir & "\."
                End If

                If .ShowDialog = Windows.Forms.DialogResult.OK Then
                    ' The file path is stored, not the folder; the folder is derived from it again
                    ' on the next open.
                    Settings.SetString("OpenPath", .FileName)
                    AddFileAction(.FileName)
                End If
            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        End Try
    End Sub


    ''' <summary>
    ''' Works out the output format, level and path from the input's extension and adds one row. ISO
    ''' input is compressed at level 9 to the stored default format, with "ISO" mapped to "CSO"; any
    ''' other input is converted to ISO with level 0. The output is written beside the input under
    ''' the new extension.
    ''' </summary>
    Sub AddFileAction(ByVal inputpath As String)
        Dim level As Integer
        Dim Ext As String = Calc.GetExtension(inputpath)
        Dim Format = ""

        Dim OutputFile As String
        SetFormatList(inputpath)


        If Ext = "ISO" Then
            Format = Settings.GetString("Format")
            If Format = "ISO" Then
                Format = "CSO"
            End If

            level = 9

            ' The name cleanup turns spaces and dots into underscores and drops "EUR", "USA", "["
            ' and "]". For example, "Game [EUR].v1" becomes "Game__v1", and the output file
            ' becomes "Game__v1.cso".
            If chbxSpaceToDash.Checked = True Then
                OutputFile = Calc.GetPath(inputpath) & "\" & Calc.GetNameWithoutExt(inputpath).ToString.Replace(" ", "_").Replace(".", "_").Replace("EUR", "").Replace("USA", "").Replace("[", "").Replace("]", "") & "." & Format.ToLower
            Else
                OutputFile = Calc.GetPath(inputpath) & "\" & Calc.GetNameWithoutExt(inputpath) & "." & Format.ToLower
            End If


        Else
            Format = "ISO"
            level = 0

            Dim InputName As String = inputpath.Substring(inputpath.LastIndexOf("\") + 1)
            ' The last eight upper-cased characters show whether the name carries a double
            ' extension; Right returns the whole string when the name is shorter than eight
            ' characters.
            Dim Type As String = Microsoft.VisualBasic.Right(InputName.ToUpper, 8)

            If Type = ".ISO.CSO" Or Type = ".ISO.DAX" Or Type = ".ISO.JSO" Then
                ' Both extensions are cut off: "D:\g\Game.iso.cso" becomes "D:\g\Game" and then
                ' "D:\g\Game.iso", so the result never reads "Game.iso.iso".
                OutputFile = inputpath.Substring(0, inputpath.Length - 8) & "." & Format.ToLower
            Else
                ' A single extension is taken to be three letters and a dot, so "D:\g\Game.cso"
                ' becomes "D:\g\Game.iso".
                OutputFile = inputpath.Substring(0, inputpath.Length - 4) & "." & Format.ToLower
            End If


            ' The same name cleanup as the ISO branch is applied to the output name after the
            ' extension is replaced.
            If chbxSpaceToDash.Checked = True Then
                OutputFile = Calc.GetPath(OutputFile) & "\" & Calc.GetNameWithoutExt(OutputFile).ToString.Replace(" ", "_").Replace(".", "_").Replace("EUR", "").Replace("USA", "").Replace("[", "").Replace("]", "") & "." & Format.ToLower
            Else
                OutputFile = Calc.GetPath(OutputFile) & "\" & Calc.GetNameWithoutExt(OutputFile) & "." & Format.ToLower
            End If
        End If

        ' Only the input path's length is checked. A path over 255 characters adds no row and
        ' shows a message.
        Dim length As Integer = Len(inputpath)
        If length > 255 Then
            MessageBox.Show("Path to long!", Me.Text)
        Else

            JobP = New JobP

            JobP.InputFile = inputpath
            JobP.OutputFile = OutputFile
            JobP.InputName = Calc.GetFullName(inputpath)
            JobP.OutputName = Calc.GetFullName(OutputFile)
            JobP.Output = Format
            JobP.Level = level

            ' AddNew raises TableNewRow on the table, and its handler writes the key, the JobP
            ' values and "Waiting" into the new row.
            JobListBindingSource.AddNew()
            ' Mono's BindingSource leaves a new row pending and not current, and its grid lists a
            ' committed row twice: the new row is made current, committed, and the grid rebuilt.
            JobListBindingSource.Position = JobListBindingSource.Count - 1
            JobListBindingSource.EndEdit()
            JobListBindingSource.ResetBindings(False)
            ' Refreshes the buttons now that the list is not empty.
            CheckJobs()
        End If
    End Sub


    ''' <summary>
    ''' Runs one tool with the application folder as its working directory and blocks until it
    ''' exits. It is called from the worker thread, and DoWorkCompleteAction later reads the same
    ''' component's ExitCode.
    ''' </summary>
    Public Sub StartProcessPipe(ByVal info As String, ByVal arg As String)
        ProcessPipe.StartInfo.WorkingDirectory = Application.StartupPath
        ProcessPipe.StartInfo.Arguments = arg
        ' Callers pass the executable path in quotes; FileName must be given without them.
        ProcessPipe.StartInfo.FileName = info.Trim(""""c)

        ProcessPipe.Start()
        ' A priority can be set only on a running process, so this has to come after Start.
        ProcessPipe.PriorityClass = ProcessPriorityClass.Normal
        ProcessPipe.WaitForExit()

    End Sub

    ''' <summary>
    ''' Fills the format box for an input file. An ISO input offers CSO, JSO and DAX and preselects
    ''' the stored default, with "ISO" mapped to "CSO"; any other input offers only ISO.
    ''' </summary>
    Private Sub SetFormatList(ByVal InputFile As String)
        cbxFormat.Items.Clear()
        Dim Ext As String = Calc.GetExtension(InputFile)
        If Ext = "ISO" Then
            cbxFormat.Items.Add("CSO")
            cbxFormat.Items.Add("JSO")
            cbxFormat.Items.Add("DAX")
            Dim Format As String = Settings.GetString("Format")
            If Format = "ISO" Then
                Format = "CSO"
            End If
            cbxFormat.Text = Format
        Else
            cbxFormat.Items.Add("ISO")
            cbxFormat.Text = "ISO"
        End If
    End Sub


    ''' <summary>
    ''' Enables the job controls when the grid has rows. An empty grid disables them and resets the
    ''' title to the program name and version.
    ''' </summary>
    Public Sub CheckJobs()
        If DataGridView1.RowCount > 0 Then
            ' A job added during a run leaves Start off: the worker runs one job at a time.
            btnStart.Enabled = Not workerCompress.IsBusy
            mnStart.Enabled = Not workerCompress.IsBusy
            mbtnDelete.Enabled = True
            cbxLevel.Enabled = True
            cbxFormat.Enabled = True
            btnSaveAs.Enabled = True
        Else
            btnStart.Enabled = False
            mnStart.Enabled = False
            mbtnDelete.Enabled = False
            cbxLevel.Enabled = False
            cbxFormat.Enabled = False
            btnSaveAs.Enabled = False
            Text = "ISO Compressor " & My.Application.Info.Version.ToString
        End If
    End Sub
    ''' <summary>
    ''' Locks the editing controls, enables Stop and starts the progress animation before the first
    ''' job begins.
    ''' </summary>
    Public Sub StartAction()
        Stopped = False
        btnStart.Enabled = False
        mnStart.Enabled = False
        btnStop.Enabled = True
        cbxFormat.Enabled = False
        cbxLevel.Enabled = False
        ' Mono keeps the focus in a disabled box, so the list takes it.
        DataGridView1.Focus()
        ' The timer only animates the bar; it shows no real progress of the tool.
        ProgressTimer.Start()

        ' Processing starts with the first row. GetJob("start") reads whichever row is current,
        ' here on the form's thread, before the worker starts.
        JobListBindingSource.MoveFirst()
        SetJobStatus("Encoding")
        GetJob("start")

        workerCompress.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' With an empty list, the five columns each get a fifth of the grid's width, using integer
    ''' division, so a 503-pixel grid gives 100 pixels each. Otherwise the columns size themselves
    ''' to the displayed cells.
    ''' </summary>
    Private Sub SetColumnsWidth()
        If JobListBindingSource.Count = 0 And JobListBindingSource.Current Is Nothing Then
            Dim tWidth As Integer
            tWidth = DataGridView1.Width \ 5
            DataGridView1.AutoSizeColumnsMode = Windows.Forms.DataGridViewAutoSizeColumnsMode.None

            DataGridView1.Columns("Status").Width = tWidth
            DataGridView1.Columns("InputName").Width = tWidth
            DataGridView1.Columns("OutputName").Width = tWidth
            DataGridView1.Columns("Output").Width = tWidth
            DataGridView1.Columns("Level").Width = tWidth
        Else
            DataGridView1.AutoSizeColumnsMode = Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        End If
    End Sub


    ''' <summary>
    ''' During a run, this removes the selected row unless it is the running job, then selects the
    ''' last grid row if nothing is selected. When idle, it deletes through DeleteCurrent and
    ''' refreshes the buttons.
    ''' </summary>
    Public Sub DeleteSelectedJob()
        If workerCompress.IsBusy Then
            If JobListBindingSource.Count > 0 And Not JobListBindingSource.Current Is Nothing Then
                Dim row As JobListDataSet.JobListRow

                Dim drv As DataRowView = CType(JobListBindingSource.Current, DataRowView)
                row = DirectCast(drv.Row, JobListDataSet.JobListRow)
                ' The running row stays in place because DoWorkCompleteAction looks it up by key
                ' and removes it itself.
                If Not Job.Key = row.Код Then
                    JobListBindingSource.RemoveCurrent()

                    If DataGridView1.SelectedRows.Count = 0 And DataGridView1.Rows.Count > 0 Then
                        DataGridView1.Rows(DataGridView1.Rows.Count - 1).Selected = True
                    End If

                End If
            End If
        Else
            DeleteCurrent()
            CheckJobs()
        End If


    End Sub


    ''' <summary>
    ''' Copies the strings of the current language in Lang into the menus, buttons, labels, column
    ''' headers and check boxes. It is called after Lang.SetLanguage on load and on a language
    ''' change.
    ''' </summary>
    Public Sub SetLang()
        mnFile.Text = Lang.File
        OpenToolStripMenuItem.Text = Lang.Open
        mnStart.Text = Lang.Start
        mnLanguage.Text = Lang.LanguageString
        mnExit.Text = Lang.ExitMenu
        mnTools.Text = Lang.Tools
        mnRepair.Text = Lang.Repair
        mnSettings.Text = Lang.SettingsString
        mnHelpMain.Text = Lang.Help
        mnAbout.Text = Lang.About
        mnSupportRU.Text = Lang.SupportRU
        mnSupportEN.Text = Lang.SupportEN

        btnAdd.Text = Lang.Open
        btnStart.Text = Lang.Start
        btnExit.Text = Lang.ExitMenu
        btnStop.Text = Lang.Stop_
        mbtnDelete.Text = Lang.Delete
        btnSaveAs.Text = Lang.SaveAs
        lblFormat.Text = Lang.Format
        lblLevel.Text = Lang.Level

        DataGridView1.Columns("InputName").HeaderText = Lang.Input
        DataGridView1.Columns("OutputName").HeaderText = Lang.Output
        DataGridView1.Columns("Output").HeaderText = Lang.Format
        DataGridView1.Columns("Level").HeaderText = Lang.Level
        DataGridView1.Columns("Status").HeaderText = Lang.Status

        chbxDeleteSource.Text = Lang.DeleteSource
        chbxSpaceToDash.Text = Lang.FormatNames
        chbxCopyToPSP.Text = Lang.CopyToPSP
    End Sub

    ''' <summary>
    ''' Runs on the worker thread. The tool and its argument layout depend on Job.Output and, for
    ''' ISO output, on the input extension. For example, CSO at level 9 from "C:\a.iso" runs
    ''' ciso.exe with 9 "C:\a.iso" "C:\a.cso". When no branch matches, no tool runs.
    ''' </summary>
    Private Sub DoWorkAction()
        Dim TypeInput As String = Calc.GetExtension(Job.InputFile)

        If Job.Output = "CSO" Then
            'Создаем CSO
            StartProcessPipe("""" & Application.StartupPath & "\libs\ciso.exe""", Job.Level & " """ & Job.InputFile & """ """ & Job.OutputFile & """")
        ElseIf Job.Output = "DAX" Then
            StartProcessPipe("""" & Application.StartupPath & "\libs\daxcr.exe""", "-l" & Job.Level & " """ & Job.InputFile & """ """ & Job.OutputFile & """")
        ElseIf Job.Output = "JSO" Then
            'Создаем JSO
            StartProcessPipe("""" & Application.StartupPath & "\libs\jiso.exe""", "-c -l " & Job.Level & " -i """ & Job.InputFile & """ -o """ & Job.OutputFile & """")
        ElseIf Job.Output = "ISO" And TypeInput = "DAX" Then
            'Декомпрессируем DAX
            StartProcessPipe("""" & Application.StartupPath & "\libs\daxcr.exe""", "-d """ & Job.InputFile & """ """ & Job.OutputFile & """")
        ElseIf Job.Output = "ISO" And TypeInput = "CSO" Then
            'Декомпрессируем CSO
            StartProcessPipe("""" & Application.StartupPath & "\libs\ciso.exe""", Job.Level & " """ & Job.InputFile & """ """ & Job.OutputFile & """")
        ElseIf Job.Output = "ISO" And TypeInput = "JSO" Then
            'Декомпрессируем JSO
            StartProcessPipe("""" & Application.StartupPath & "\libs\jiso.exe""", "-d -i """ & Job.InputFile & """ -o """ & Job.OutputFile & """")
        End If

        ' A copy is made only when the input was an ISO, which means the output is a compressed
        ' image. The drive search is the same as in RepairIcons, and the copy runs after the tool
        ' has exited.
        If TypeInput = "ISO" And chbxCopyToPSP.Checked = True Then

            Dim PathPsp = ""
            Dim drives() As System.IO.DriveInfo
            drives = System.IO.DriveInfo.GetDrives()

            For Each dr As System.IO.DriveInfo In drives
                If dr.DriveType = IO.DriveType.Removable And IO.Directory.Exists(dr.Name & "PSP\GAME") Then PathPsp = dr.Name
            Next
            If PathPsp <> "" Then

                Try
                    ' An "ISO" folder is created at the drive root if it is missing. CopyFile with
                    ' AllDialogs shows the system progress and overwrite dialogs, and errors are
                    ' shown in a message box.
                    If Not My.Computer.FileSystem.DirectoryExists(PathPsp & "ISO") Then My.Computer.FileSystem.CreateDirectory(PathPsp & "ISO")
                    My.Computer.FileSystem.CopyFile(Job.OutputFile, PathPsp & "ISO\" & Calc.GetFullName(Job.OutputFile), FileIO.UIOption.AllDialogs)
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            Else
                PopupNotifier1.ContentText = Lang.ConnectPSP
                ' This runs on the worker thread: the notice's window is made on the form's thread.
                Invoke(New MethodInvoker(AddressOf PopupNotifier1.Popup))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs on the form's thread after each worker run. After a stop it only resets the controls
    ''' and leaves the row, already back to "Waiting", in the list. Otherwise it removes the
    ''' finished row, may recycle the source, announces the result and starts whichever row is
    ''' current after the removal, or ends the run when no rows remain.
    ''' </summary>
    Private Sub DoWorkCompleteAction()
        ' The search starts from the first row because the user may have moved the selection
        ' during the run.
        JobListBindingSource.MoveFirst()
        If (Stopped) Then
            Stopped = False
            btnStop.Enabled = False
            ProgressTimer.Stop()
            ProgressBar1.Value = 0
            ProgressBar1.RightToLeftLayout = False
            CheckJobs()
        Else
            Dim row As JobListDataSet.JobListRow
            Dim drv As DataRowView = CType(JobListBindingSource.Current, DataRowView)
            row = DirectCast(drv.Row, JobListDataSet.JobListRow)
            ' DeleteSelectedJob will not remove the row whose key equals Job.Key, so the running
            ' row is still in the list for this search.
            While Job.Key <> row.Код
                JobListBindingSource.MoveNext()
                drv = CType(JobListBindingSource.Current, DataRowView)
                row = DirectCast(drv.Row, JobListDataSet.JobListRow)
            End While
            JobListBindingSource.RemoveCurrent()

            If chbxDeleteSource.Checked = True Then
                Try
                    ' The source goes to the Recycle Bin once the tool has written the output and
                    ' exited cleanly. Errors are swallowed so a failed delete does not halt the queue.
                    If IO.File.Exists(Job.OutputFile) And ProcessPipe.ExitCode = 0 Then My.Computer.FileSystem.DeleteFile(Job.InputFile, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.SendToRecycleBin)
                Catch ex As Exception
                End Try
            End If

            ' The popup names the output file and adds the localized completion word.
            PopupNotifier1.ContentText = Calc.GetFullName(Job.OutputFile) & " " & Lang.Done

            PopupNotifier1.Popup()
            If DataGridView1.RowCount > 0 Then
                ' Pending edits are committed before the next row's values are copied into Job.
                JobListBindingSource.EndEdit()
                SetJobStatus("Encoding")
                GetJob("start")
                workerCompress.RunWorkerAsync()
            Else
                btnStop.Enabled = False
                ProgressTimer.Stop()
                ProgressBar1.Value = 0
                ProgressBar1.RightToLeftLayout = False
                CheckJobs()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Handles a stop in two parts. While the worker is busy and a key is set, it resets the
    ''' running row to "Waiting" and clears Job.Key. When Stopped is set, it kills every running
    ''' ciso, jiso and daxcr process by name, which lets the worker's WaitForExit return, and
    ''' deletes Job.OutputFile. Errors in the kill and delete steps are swallowed.
    ''' </summary>
    Private Sub StopJob()
        Dim p As System.Diagnostics.Process
        Dim AllProcess As Process()
        If workerCompress.IsBusy Then
            ' DoWorkAction never reads CancellationPending, so this only sets the flag. The
            ' running tool is stopped by the kill loop below, which runs only after Stop was
            ' pressed or when the window closes during a job.
            workerCompress.CancelAsync()
            ' A second Stop before the worker completes finds the key cleared and the row reset.
            If JobListBindingSource.Count > 0 And Not JobListBindingSource.Current Is Nothing And Job.Key <> "" Then
                Dim row As JobListDataSet.JobListRow
                JobListBindingSource.MoveFirst()
                Dim drv As DataRowView = CType(JobListBindingSource.Current, DataRowView)
                row = DirectCast(drv.Row, JobListDataSet.JobListRow)
                While Not Job.Key = row.Код
                    JobListBindingSource.MoveNext()
                    drv = CType(JobListBindingSource.Current, DataRowView)
                    row = DirectCast(drv.Row, JobListDataSet.JobListRow)
                End While
                row.Status = "Waiting"
                Job.Key = ""
            End If
        End If
        If Stopped = True Then
            Try
                AllProcess = Process.GetProcessesByName("ciso")
                For Each p In AllProcess
                    p.Kill()
                    p.WaitForExit()
                Next
                AllProcess = Process.GetProcessesByName("jiso")
                For Each p In AllProcess
                    p.Kill()
                    p.WaitForExit()
                Next
                AllProcess = Process.GetProcessesByName("daxcr")
                For Each p In AllProcess
                    p.Kill()
                    p.WaitForExit()
                Next
                ' The partial output of the killed tool is removed; File.Delete raises no error
                ' when the file does not exist.
                System.IO.File.Delete(Job.OutputFile)
            Catch E As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' The worker runs the conversion off the form's thread; RunWorkerCompleted is raised back on
    ''' the thread that started it.
    ''' </summary>
    Private Sub workerCompress_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles workerCompress.DoWork
        DoWorkAction()
    End Sub

    Private Sub workerCompress_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles workerCompress.RunWorkerCompleted
        DoWorkCompleteAction()
    End Sub

    Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.Click
        ' Stopped must be set before StopJob, which reads it to decide whether to kill the tools.
        Stopped = True
        StopJob()
    End Sub
    Private Sub btnStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStart.Click
        StartAction()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' Application.Exit raises FormClosing, so the same stop-and-save path runs as when the
        ' window is closed.
        Application.Exit()
    End Sub

    Private Sub mnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnExit.Click
        Application.Exit()
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        AddISO()
    End Sub

    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click
        AddISO()
    End Sub

    Private Sub mbtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mbtnDelete.Click
        DeleteSelectedJob()
    End Sub

    Private Sub mnRepair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnRepair.Click
        RepairIcons()
    End Sub

    Private Sub mnInfoCSO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnInfoCSO.Click
        ' Opens the text file with the program the system associates with .txt.
        System.Diagnostics.Process.Start(Application.StartupPath & "\docs\readme_cso.txt")
    End Sub

    Private Sub mnDAXInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnDAXInfo.Click
        System.Diagnostics.Process.Start(Application.StartupPath & "\docs\readme_dax.txt")
    End Sub

    Private Sub mnSupportRU_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnSupportRU.Click
        ' Opens the support forum page in the default browser.
        System.Diagnostics.Process.Start("http://www.prozzak.ru/forums/index.php?act=ST&f=16&t=28180&st=0#entry289446")
    End Sub
    Private Sub mnSupportEN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnSupportEN.Click
        System.Diagnostics.Process.Start("http://forums.maxconsole.net/showthread.php?t=22782")
    End Sub

    Private Sub mnAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnAbout.Click
        ' The About form is shown modally and disposed after it closes.
        Dim frm1 As New About()
        frm1.ShowDialog()
        frm1.Dispose()
    End Sub
    Private Sub btnSaveAs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveAs.Click
        SaveAction()
    End Sub

    Private Sub mnStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnStart.Click
        StartAction()
    End Sub

    Private Sub mbtnUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mbtnUp.Click
    End Sub

    Private Sub MainForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Commits any grid edit before the queue is saved; a failure is shown and logged, and
            ' closing continues.
            JobListBindingSource.EndEdit()
        Catch ex As System.Exception
            MsgBox(String.Format("There was a problem saving data: {0}", ex.Message))
            My.Application.Log.WriteException(ex)
        End Try
        ' A running job is stopped as Stop does, its row back to "Waiting", before the queue is
        ' written to the database, so pending rows survive a restart.
        Stopped = workerCompress.IsBusy
        StopJob()
        SaveData()
    End Sub

    ''' <summary>
    ''' The order matters here: the table is hooked up before LoadData restores saved rows, the
    ''' options and language are applied, and then each command-line argument is queued through
    ''' AddFileAction. Unlike drag and drop, command-line paths are not filtered by extension. Any
    ''' exception shows its message and skips the rest of loading.
    ''' </summary>
    Private Sub MainForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            jobsDataTable = Me.JobListDataSet.JobList
            LoadData()
            SetColumnsWidth()
            Text = "ISO Compressor " & My.Application.Info.Version.ToString
            ' Settings returns strings, and Visual Basic converts them to Boolean here. The
            ' CheckedChanged handlers store Boolean values, so they read back, but a stored text
            ' that is not Boolean throws and lands in the Catch.
            chbxDeleteSource.Checked = Settings.GetString("DeleteSource")
            chbxSpaceToDash.Checked = Settings.GetString("SpaceToDash")
            chbxCopyToPSP.Checked = Settings.GetString("CopyToPSP")
            cbxLanguage.Text = Settings.GetString("Language")
            Lang.SetLanguage = cbxLanguage.Text
            SetLang()
            CheckJobs()
            For Each input As String In My.Application.CommandLineArgs
                AddFileAction(input)
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub PopupNotifier1_Close() Handles PopupNotifier1.Close
        ' Hides the popup when it is closed.
        PopupNotifier1.Hide()
    End Sub

    ''' <summary>
    ''' Each tick adds 1, so one sweep takes 100 ticks. At 100 the bar flips RightToLeftLayout and
    ''' restarts from 0; the second test cannot fire on the same tick because Value is then 0.
    ''' </summary>
    Private Sub ProgressTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProgressTimer.Tick
        ProgressBar1.Value += 1
        If ProgressBar1.RightToLeftLayout = False And ProgressBar1.Value = 100 Then
            ProgressBar1.RightToLeftLayout = True
            ProgressBar1.Value = 0
        End If
        If ProgressBar1.RightToLeftLayout = True And ProgressBar1.Value = 100 Then
            ProgressBar1.RightToLeftLayout = False
            ProgressBar1.Value = 0
        End If
    End Sub

    Private Sub cbxFormat_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxFormat.SelectedIndexChanged
        ' The focus test skips changes made by SetFormatList, so only a user's choice rewrites the
        ' row and the stored default.
        If cbxFormat.Focused Then
            If JobListBindingSource.Count > 0 And Not JobListBindingSource.Current Is Nothing Then

                Dim row As JobListDataSet.JobListRow
                JobListBindingSource.EndEdit()
                Dim drv As DataRowView = CType(JobListBindingSource.Current, DataRowView)
                row = DirectCast(drv.Row, JobListDataSet.JobListRow)

                ' The extension of the current output path is replaced, so "D:\g\Game.cso" with
                ' JSO chosen becomes "D:\g\Game.jso". The choice is also saved as the default
                ' format for ISO files added later.
                row.OutputFile = Calc.GetPath(row.OutputFile) & "\" & Calc.GetNameWithoutExt(row.OutputFile) & "." & cbxFormat.Text.ToLower
                row.OutputName = Calc.GetFullName(row.OutputFile)
                row.Output = cbxFormat.Text
                Settings.SetString("Format", cbxFormat.Text)
                JobListBindingSource.EndEdit()
            End If
        End If
    End Sub

    Private Sub cbxLevel_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxLevel.SelectedIndexChanged
        If cbxLevel.Focused Then
            If JobListBindingSource.Count > 0 And Not JobListBindingSource.Current Is Nothing Then
                Dim row As JobListDataSet.JobListRow
                JobListBindingSource.EndEdit()
                Dim drv As DataRowView = CType(JobListBindingSource.Current, DataRowView)
                row = DirectCast(drv.Row, JobListDataSet.JobListRow)
                ' The level is stored only in the row, not in Settings.
                row.Level = cbxLevel.Text
                JobListBindingSource.EndEdit()
            End If
        End If
    End Sub

    Private Sub chbxDeleteSource_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbxDeleteSource.CheckedChanged
        If chbxDeleteSource.Focused Then
            ' The focus test keeps the assignments in MainForm_Load, which also raise
            ' CheckedChanged, from writing back to Settings.
            Settings.SetString("DeleteSource", chbxDeleteSource.Checked)
        End If
    End Sub

    Private Sub chbxSpaceToDash_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbxSpaceToDash.CheckedChanged
        If chbxSpaceToDash.Focused Then
            Settings.SetString("SpaceToDash", chbxSpaceToDash.Checked)
        End If
    End Sub

    Private Sub chbxCopyToPSP_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbxCopyToPSP.CheckedChanged
        If chbxCopyToPSP.Focused Then
            Settings.SetString("CopyToPSP", chbxCopyToPSP.Checked)
        End If
    End Sub

    Private Sub cbxLanguage_DropDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxLanguage.DropDown
        ' Under Mono a click gives the menu's box no focus, and the handler below acts only when it
        ' has the focus.
        cbxLanguage.Focus()
    End Sub

    Private Sub cbxLanguage_DropDownClosed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxLanguage.DropDownClosed
        ' Mono does not hand the focus back when the list closes; the options' handlers need it.
        Focus()
    End Sub

    Private Sub cbxLanguage_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxLanguage.SelectedIndexChanged
        If cbxLanguage.Focused Then
            Settings.SetString("Language", cbxLanguage.Text)
            Lang.SetLanguage = cbxLanguage.Text
            SetLang()
        End If
    End Sub

    ''' <summary>
    ''' During a run, the format and level boxes are locked while the selected row is the one marked
    ''' "Encoding", and unlocked for other rows. When idle, the format choices follow the selected
    ''' row's input file and the column widths are refreshed.
    ''' </summary>
    Private Sub DataGridView1_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataGridView1.SelectionChanged
        Dim row As JobListDataSet.JobListRow
        Dim drv As DataRowView
        If workerCompress.IsBusy Then
            drv = CType(JobListBindingSource.Current, DataRowView)
            row = DirectCast(drv.Row, JobListDataSet.JobListRow)
            If row.Status = "Encoding" Then
                cbxFormat.Enabled = False
                cbxLevel.Enabled = False
            Else
                cbxFormat.Enabled = True
                cbxLevel.Enabled = True
            End If
        Else
            If JobListBindingSource.Count > 0 And Not JobListBindingSource.Current Is Nothing Then
                JobListBindingSource.EndEdit()
                drv = CType(JobListBindingSource.Current, DataRowView)
                row = DirectCast(drv.Row, JobListDataSet.JobListRow)
                SetFormatList(row.InputFile)
            End If
            SetColumnsWidth()
        End If
    End Sub

    Private Sub MainForm_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.SizeChanged
        SetColumnsWidth()
    End Sub

    ''' <summary>
    ''' Dropped files with the extension CSO, ISO, DAX or JSO are queued in drop order; any other
    ''' file is ignored without a message.
    ''' </summary>
    Private Sub DataGridView1_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles DataGridView1.DragDrop
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            Dim files As String() = e.Data.GetData(DataFormats.FileDrop)

            Dim Ext As String
            Dim i As Integer
            For i = 0 To files.Length - 1

                Ext = Calc.GetExtension(files(i))

                If Ext = "CSO" Or Ext = "ISO" Or Ext = "DAX" Or Ext = "JSO" Then
                    AddFileAction(files(i))
                End If
            Next
        End If
    End Sub

    Private Sub DataGridView1_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles DataGridView1.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) = True Then
            ' Without an allowed effect the grid rejects the drop and DragDrop is not raised.
            e.Effect = DragDropEffects.All
        End If
    End Sub

    ''' <summary>
    ''' Writes added, changed and deleted rows through the table adapter and returns how many it
    ''' wrote. It returns 0 when there are no changes, when an update or fill is already running, or
    ''' when the update fails; a failure is shown and logged.
    ''' </summary>
    Friend Function SaveData() As Integer
        If IsUpdating Then Return 0
        Dim modifiedRows As Integer = 0
        Try
            If Me.JobListDataSet.HasChanges() Then
                IsUpdating = True
                modifiedRows = Me.JobListTableAdapter.Update(Me.JobListDataSet.JobList)
            End If
        Catch ex As System.Exception
            MsgBox(String.Format("There was a problem saving data: {0}", ex.Message))
            My.Application.Log.WriteException(ex)
        Finally
            IsUpdating = False
        End Try

        Return modifiedRows
    End Function

    ''' <summary>
    ''' Replaces the table contents from the database and returns the row count, or 0 if loading
    ''' fails; IsUpdating is held during the fill so that SaveData does nothing in the meantime.
    ''' </summary>
    Friend Function LoadData() As Integer
        Dim sourceRows As Integer = 0
        Try
            IsUpdating = True
            sourceRows = Me.JobListTableAdapter.Fill(Me.JobListDataSet.JobList)
        Catch ex As System.Exception
            MsgBox(String.Format("There was a problem loading data: {0}", ex.Message))

            My.Application.Log.WriteException(ex)
        Finally
            IsUpdating = False
        End Try

        Return sourceRows
    End Function


    ''' <summary>
    ''' Gives every new JobList row a new GUID string as row.Код, the values staged in JobP and the
    ''' status "Waiting". The TryCast check skips rows of any other type.
    ''' </summary>
    Private Sub jobsDataTable_TableNewRow(ByVal sender As Object, ByVal e As System.Data.DataTableNewRowEventArgs) Handles jobsDataTable.TableNewRow
        Dim c As JobListDataSet.JobListRow = TryCast(e.Row, JobListDataSet.JobListRow)
        If c IsNot Nothing Then
            c.Код = Guid.NewGuid.ToString
            c.InputFile = JobP.InputFile
            c.OutputFile = JobP.OutputFile
            c.InputName = JobP.InputName
            c.OutputName = JobP.OutputName
            c.Output = JobP.Output
            c.Level = JobP.Level
            c.Status = "Waiting"
        End If
    End Sub


    ''' <summary>
    ''' With "start", copies the current row into a new Job, including its key; with "add-edit",
    ''' copies it into a new JobP without a key. Any other mode, or having no current row, changes
    ''' nothing.
    ''' </summary>
    Public Sub GetJob(ByVal Mode As String)

        If JobListBindingSource.Count > 0 And Not JobListBindingSource.Current Is Nothing Then
            Dim row As JobListDataSet.JobListRow
            Dim drv As DataRowView = CType(JobListBindingSource.Current, DataRowView)
            row = DirectCast(drv.Row, JobListDataSet.JobListRow)

            If Mode = "start" Then
                Job = New Job
                Job.InputFile = row.InputFile
                Job.OutputFile = row.OutputFile
                Job.InputName = row.InputName
                Job.OutputName = row.OutputName
                Job.Output = row.Output
                Job.Level = row.Level
                Job.Key = row.Код

            End If

            If Mode = "add-edit" Then
                JobP = New JobP
                JobP.InputFile = row.InputFile
                JobP.OutputFile = row.OutputFile
                JobP.InputName = row.InputName
                JobP.OutputName = row.OutputName
                JobP.Output = row.Output
                JobP.Level = row.Level
            End If
        End If
    End Sub

    ''' <summary>
    ''' Removes the current row, selects the last grid row if the removal left nothing selected, and
    ''' refreshes the column widths. The removed row counts as a change that SaveData writes to the
    ''' database.
    ''' </summary>
    Friend Sub DeleteCurrent()
        If JobListBindingSource.Count > 0 And Not JobListBindingSource.Current Is Nothing Then
            Dim row As JobListDataSet.JobListRow
            Dim drv As DataRowView = CType(JobListBindingSource.Current, DataRowView)
            row = DirectCast(drv.Row, JobListDataSet.JobListRow)
            JobListBindingSource.RemoveCurrent()

            If DataGridView1.SelectedRows.Count = 0 And DataGridView1.Rows.Count > 0 Then
                DataGridView1.Rows(DataGridView1.Rows.Count - 1).Selected = True
            End If

            SetColumnsWidth()
        End If

    End Sub


    ''' <summary>
    ''' Writes the status into whatever row is current, so callers position the binding source
    ''' first, as StartAction does with MoveFirst.
    ''' </summary>
    Public Sub SetJobStatus(ByVal Text As String)
        If JobListBindingSource.Count > 0 And Not JobListBindingSource.Current Is Nothing Then
            Dim row As JobListDataSet.JobListRow
            Dim drv As DataRowView = CType(JobListBindingSource.Current, DataRowView)
            row = DirectCast(drv.Row, JobListDataSet.JobListRow)
            row.Status = Text
        End If
    End Sub


    Private Sub mnChangesRU_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnChangesRU.Click
        ' Opens the change log with the program associated with .txt.
        System.Diagnostics.Process.Start(Application.StartupPath & "\docs\Changes-RU.txt")
    End Sub

    Private Sub mnChangesEN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnChangesEN.Click
        System.Diagnostics.Process.Start(Application.StartupPath & "\docs\Changes-EN.txt")
    End Sub
End Class
