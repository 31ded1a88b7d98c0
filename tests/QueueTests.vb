Imports System.IO
Imports System.Threading
Imports System.Windows.Forms
Imports Xunit

''' <summary>Running the queue through the compressor tools, Stop, and the options after a job.</summary>
Public Class QueueTests

    Private ReadOnly Settings As New Settings
    ''' <summary>
    ''' Field initializers run for each test instance before the constructor body, so each test also
    ''' gets its own folder for images.
    ''' </summary>
    Private ReadOnly Folder As String = UseNewDataDirectory()

    Public Sub New()
        ' The assertions compare English texts such as done! and the plug-in notice, so the
        ' language is pinned.
        Settings.SetString("Language", "English")
        Settings.SetString("Format", "CSO")
    End Sub

    ''' <summary>Writes an image of size bytes: random, or with every other byte zero so that it packs.</summary>
    Private Function MakeImage(ByVal name As String, ByVal size As Integer, Optional ByVal random As Boolean = False) As String
        ' Seeding with the size makes equal sizes give equal bytes. Zeroing every other byte lets
        ' deflate pack each block, while random data barely packs, so its blocks tend to be stored
        ' raw.
        Dim bytes(size - 1) As Byte
        Call New Random(size).NextBytes(bytes)
        If Not random Then
            For i As Integer = 0 To size - 1 Step 2
                bytes(i) = 0
            Next
        End If
        Dim file As String = Path.Combine(Folder, name)
        IO.File.WriteAllBytes(file, bytes)
        Return file
    End Function

    ''' <summary>Pumps the messages until done holds, for a minute at most.</summary>
    Private Shared Sub RunUntil(ByVal done As Func(Of Boolean))
        ' The limit stops a stuck queue from hanging the test, and the final assert then reports
        ' the time-out.
        Dim limit As Date = Date.Now.AddMinutes(1)
        Do Until done() OrElse Date.Now > limit
            Application.DoEvents()
            Thread.Sleep(20)
        Loop
        Assert.True(done(), "Timed out.")
    End Sub

    Private Shared Sub RunQueue(ByVal form As MainForm)
        ' The queue counts as finished only when the worker is idle and Stop has gone off.
        form.btnStart.PerformClick()
        RunUntil(Function() Not form.workerCompress.IsBusy AndAlso Not form.btnStop.Enabled)
    End Sub

    <Theory>
    <InlineData("CSO")>
    <InlineData("JSO")>
    <InlineData("DAX")>
    Public Sub StartPacksAnIsoAndUnpacksItBackAndFinishedRowsLeave(ByVal format As String)
        ' 300000 bytes make 147 blocks of 2048 for CSO and JSO, and 37 blocks of 8192 for DAX.
        Dim iso As String = MakeImage("game.iso", 300000)
        Dim original As Byte() = File.ReadAllBytes(iso)
        Dim packed As String = Path.Combine(Folder, "game." & format.ToLower())
        Settings.SetString("Format", format)
        Using form As MainForm = StartMainForm()
            form.AddFileAction(iso)
            RunQueue(form)
            ' Finished rows leave the grid.
            Assert.Equal(0, form.DataGridView1.RowCount)
            ' The packed file must be between 1 and 225000 bytes, that is three quarters of
            ' 300000.
            Assert.InRange(New FileInfo(packed).Length, 1, original.Length * 3 \ 4)
            Assert.Equal("game." & format.ToLower() & " done!", form.PopupNotifier1.ContentText)

            ' The image is deleted first, so the comparison reads the file that unpacking writes
            ' back.
            File.Delete(iso)
            form.AddFileAction(packed)
            RunQueue(form)
            Assert.Equal(original, File.ReadAllBytes(iso))
            Assert.Equal("game.iso done!", form.PopupNotifier1.ContentText)
        End Using
    End Sub

    <Fact>
    Public Sub StopKillsTheToolDeletesItsOutputAndHaltsTheQueueAndAJobAddedMeanwhileLeavesStartOff()
        ' 100000000 random bytes keep the tool busy long enough for the Stop clicks to land while
        ' it runs.
        Dim big As String = MakeImage("big.iso", 100000000, random:=True)
        Using form As MainForm = StartMainForm()
            form.AddFileAction(big)
            form.AddFileAction(MakeImage("next.iso", 100000))
            form.btnStart.PerformClick()
            ' The output file appearing shows that the tool has started on big.iso.
            RunUntil(Function() File.Exists(Path.Combine(Folder, "big.cso")))
            form.AddFileAction(MakeImage("last.iso", 100000))
            ' A job added while the queue runs leaves both Start controls off.
            Assert.False(form.btnStart.Enabled OrElse form.mnStart.Enabled)

            ' Deleting the running job at position 0 has no effect, as big.iso stays. Position 2
            ' is last.iso, which goes.
            form.JobListBindingSource.Position = 0
            form.DeleteSelectedJob()
            form.JobListBindingSource.Position = 2
            form.DeleteSelectedJob()
            Assert.Equal({"big.iso", "next.iso"}, InputNames(form))

            ' The second Stop click must do no harm.
            form.btnStop.PerformClick()
            form.btnStop.PerformClick()
            RunUntil(Function() Not form.workerCompress.IsBusy AndAlso Not form.btnStop.Enabled)
            ' After Stop, no ciso process is left, the partial big.cso is removed, next.cso was
            ' never made, and both rows are back to Waiting.
            Assert.Empty(Process.GetProcessesByName("ciso"))
            Assert.False(File.Exists(Path.Combine(Folder, "big.cso")))
            Assert.False(File.Exists(Path.Combine(Folder, "next.cso")))
            Assert.Equal({"Waiting", "Waiting"}, form.JobListDataSet.JobList.Cast(Of JobListDataSet.JobListRow)().Select(Function(r) r.Status))
            Assert.True(form.btnStart.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub TheNextJobRunsAsEncodingWithStartDisabledAndDeleteSourceRemovesOnlyConvertedInputsAndTheChosenFormatStays()
        Dim first As String = MakeImage("first.iso", 100000)
        Dim second As String = MakeImage("second.iso", 100000)
        ' No tool takes a .bin, and the tool fails on a .cso that is no CSO image.
        Dim unknown As String = MakeImage("other.bin", 1000)
        Dim broken As String = MakeImage("broken.cso", 1000)
        Using form As MainForm = StartMainForm()
            Dim whileLastJob As String = Nothing
            ' This handler runs on the worker thread and overwrites the string on each run, so the
            ' assert sees the state from the last run.
            AddHandler form.workerCompress.DoWork,
                Sub() whileLastJob = String.Join(" ", form.JobListBindingSource.Count, CType(form.JobListBindingSource(0), DataRowView)("Status"), form.btnStart.Enabled)
            form.chbxDeleteSource.Checked = True
            form.AddFileAction(first)
            form.AddFileAction(unknown)
            form.AddFileAction(broken)
            form.AddFileAction(second)
            ' Only the first job is switched to DAX. second.iso keeps CSO, as its second.cso
            ' output shows.
            form.JobListBindingSource.Position = 0
            form.cbxFormat.Focus()
            form.cbxFormat.SelectedItem = "DAX"
            RunQueue(form)
            ' When the last job ran, only its row was left, marked Encoding, with Start disabled.
            Assert.Equal("1 Encoding False", whileLastJob)
            Assert.False(form.btnStart.Enabled)
            ' The format chosen for the first job stays saved after the queue, even though the
            ' last job used CSO.
            Assert.Equal("DAX", Settings.GetString("Format"))
            ' With chbxDeleteSource checked, only the inputs that were converted are removed. The
            ' .bin and the broken .cso stay.
            Assert.False(File.Exists(first) OrElse File.Exists(second))
            Assert.True(File.Exists(unknown) AndAlso File.Exists(broken))
            Assert.True(File.Exists(Path.Combine(Folder, "first.dax")) AndAlso File.Exists(Path.Combine(Folder, "second.cso")))
        End Using
    End Sub

    <Fact>
    Public Sub WithoutAPspCopyAndRepairAskToPlugItIn()
        Using form As MainForm = StartMainForm()
            Dim afterWork As String = Nothing
            ' On the worker thread every window, the notice's too, belongs to another thread: the form's.
            AddHandler form.workerCompress.DoWork,
                Sub() afterWork = form.PopupNotifier1.ContentText & " " & Application.OpenForms.Cast(Of Form)().All(Function(window) window.InvokeRequired)
            ' chbxCopyToPSP is checked with no device plugged in. The job still writes its output,
            ' and the notice text is set from the worker thread.
            form.chbxCopyToPSP.Checked = True
            form.AddFileAction(MakeImage("game.iso", 100000))
            RunQueue(form)
            Assert.Equal("Please plug PSP first ! True", afterWork)
            Assert.True(File.Exists(Path.Combine(Folder, "game.cso")))

            ' The Repair menu shows the same notice when no device is plugged in.
            form.mnRepair.PerformClick()
            Assert.Equal("Please plug PSP first !", form.PopupNotifier1.ContentText)
        End Using
    End Sub
End Class
