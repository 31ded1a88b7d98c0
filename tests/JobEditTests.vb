Imports System.IO
Imports System.Windows.Forms
Imports Microsoft.Win32
Imports Xunit

''' <summary>Adding jobs (Open, drop, command line) and editing them (format, level, Save As, delete).</summary>
Public Class JobEditTests

    ''' <summary>
    ''' Settings reaches the saved values shared by every test and form, so the constructor puts
    ''' Format back to CSO before each test.
    ''' </summary>
    Private ReadOnly Settings As New Settings
    Private ReadOnly Calc As New Calculate

    ''' <summary>
    ''' xUnit makes a new instance for each test. Each test therefore points |DataDirectory| at a
    ''' fresh folder, and the form it starts gets a new, empty job list database.
    ''' </summary>
    Public Sub New()
        UseNewDataDirectory()
        Settings.SetString("Format", "CSO")
    End Sub

    ''' <summary>
    ''' Index 0 is the first job added, because these tests only ever append to the list.
    ''' </summary>
    Private Shared Function Row(ByVal form As MainForm, ByVal index As Integer) As JobListDataSet.JobListRow
        Return form.JobListDataSet.JobList(index)
    End Function

    <Theory>
    <InlineData("C:\isos\")>
    <InlineData("/tmp/isos/")>
    Public Sub AnIsoGetsTheSavedFormatLevel9AndAFormattedName(ByVal folder As String)
        ' Drops the trailing separator, so C:\isos\ gives C:\isos and /tmp/isos/ gives /tmp/isos.
        ' The expected OutputFile joins that folder to the name with a backslash, whichever
        ' separator the input used.
        Dim separator As String = folder.Substring(0, folder.Length - 1)
        Using form As MainForm = StartMainForm()
            ' Format is changed after the form has started, and the job still takes JSO, so the
            ' saved format is read when a file is added.
            Settings.SetString("Format", "JSO")
            form.AddFileAction(folder & "My Game. [EUR] USA.iso")
            ' With chbxSpaceToDash at its default, My Game. [EUR] USA.iso becomes My_Game___.jso:
            ' the tail is cut, the rest is rewritten and the extension follows the format.
            Assert.Equal(separator & "\My_Game___.jso", Row(form, 0).OutputFile)
            Assert.Equal("My_Game___.jso", Row(form, 0).OutputName)
            Assert.Equal("My Game. [EUR] USA.iso", Row(form, 0).InputName)
            ' A new ISO job gets level 9 and status Waiting.
            Assert.Equal({"JSO", "9", "Waiting"}, {Row(form, 0).Output, Row(form, 0).Level, Row(form, 0).Status})

            ' Unchecking the box keeps the spaces, as the next expected name My Game.cso shows. A
            ' saved format of ISO is not used for an ISO input; CSO is taken instead.
            form.chbxSpaceToDash.Checked = False
            Settings.SetString("Format", "ISO")
            form.AddFileAction(folder & "My Game.iso")
            Assert.Equal(separator & "\My Game.cso", Row(form, 1).OutputFile)
            Assert.Equal("CSO", Row(form, 1).Output)

            ' With no Format value saved at all, the test expects CSO as the default.
            Registry.CurrentUser.OpenSubKey("Software\Soldavia\ISO Compressor", True).DeleteValue("Format")
            form.AddFileAction(folder & "third.iso")
            Assert.Equal("CSO", Row(form, 2).Output)
            ' The grid shows each queued job, and Start is enabled once there is one.
            Assert.Equal(3, form.DataGridView1.RowCount)
            Assert.True(form.btnStart.Enabled)
        End Using
    End Sub

    <Theory>
    <InlineData("C:\isos\")>
    <InlineData("/tmp/isos/")>
    Public Sub ACompressedImageGoesBackToIsoAtLevel0(ByVal folder As String)
        Dim separator As String = folder.Substring(0, folder.Length - 1)
        Using form As MainForm = StartMainForm()
            ' game.iso.cso gives game.iso, so only the last extension is swapped. Some Game.jso
            ' gives Some_Game.iso, so the name is rewritten on the way back too.
            form.AddFileAction(folder & "game.iso.cso")
            form.AddFileAction(folder & "Some Game.jso")
            form.AddFileAction(folder & "other.DAX")
            Assert.Equal({separator & "\game.iso", separator & "\Some_Game.iso", separator & "\other.iso"},
                         {Row(form, 0).OutputFile, Row(form, 1).OutputFile, Row(form, 2).OutputFile})
            ' A compressed input gets ISO at level 0. Level 0 is the argument with which the ciso
            ' tool decompresses.
            Assert.Equal({"ISO", "0"}, {Row(form, 2).Output, Row(form, 2).Level})
            ' After these adds the format list offers only ISO.
            Assert.Equal({"ISO"}, form.cbxFormat.Items.Cast(Of String)())
        End Using
    End Sub

    <Fact>
    Public Sub ATooLongPathAddsNoJob()
        Using form As MainForm = StartMainForm()
            ' The folder plus 250 characters gives a path the form refuses. RunAnsweringDialogs
            ' closes the message box and returns its text.
            Dim texts = RunAnsweringDialogs(Sub() form.AddFileAction("/tmp/" & New String("a"c, 250) & ".iso"))
            Assert.Equal({"Path to long!"}, texts)
            Assert.Equal(0, form.JobListBindingSource.Count)
        End Using
    End Sub

    <Fact>
    Public Sub ImagesNamedOnTheCommandLineAreQueued()
        ' The two paths use different separators, and both names are still split out correctly.
        Using form As MainForm = StartMainForm("/tmp/isos/one.iso", "C:\isos\two.cso")
            Assert.Equal({"one.iso", "two.cso"}, {Row(form, 0).InputName, Row(form, 1).InputName})
        End Using
    End Sub

    <Fact>
    Public Sub ADropAddsOnlyDiscImages()
        Using form As MainForm = StartMainForm()
            ' Extensions are matched without regard to case (c.CSO is taken), only iso, cso, dax
            ' and jso are queued, and the drop order is kept.
            Dim files As String() = {"/tmp/a.iso", "/tmp/b.txt", "/tmp/c.CSO", "/tmp/d.dax", "/tmp/e.jso", "/tmp/f.zip"}
            Dim drop As New DragEventArgs(New DataObject(DataFormats.FileDrop, files), 0, 0, 0, DragDropEffects.All, DragDropEffects.All)
            ' OnDragDrop is protected, so reflection calls it on the grid to raise DragDrop as a
            ' real drop would.
            GetType(Control).GetMethod("OnDragDrop", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(form.DataGridView1, {drop})
            Assert.Equal({"a.iso", "c.CSO", "d.dax", "e.jso"}, InputNames(form))
        End Using
    End Sub

    <Fact>
    Public Sub FormatAndLevelChangesApplyToTheSelectedJob()
        Using form As MainForm = StartMainForm()
            form.AddFileAction("/tmp/isos/first.iso")
            form.AddFileAction("/tmp/isos/second.iso")
            ' Each combo gets focus before its value changes, as it would when a user picks it.
            ' Only the job at position 0 changes.
            form.JobListBindingSource.Position = 0
            form.cbxFormat.Focus()
            form.cbxFormat.SelectedItem = "DAX"
            form.cbxLevel.Focus()
            form.cbxLevel.SelectedItem = "4"
            ' The folder and the new name are joined with a backslash, giving /tmp/isos\first.dax.
            Assert.Equal({"/tmp/isos\first.dax", "first.dax", "DAX", "4"}, {Row(form, 0).OutputFile, Row(form, 0).OutputName, Row(form, 0).Output, Row(form, 0).Level})
            Assert.Equal({"CSO", "9"}, {Row(form, 1).Output, Row(form, 1).Level})
            ' The chosen format is saved, so later jobs default to DAX.
            Assert.Equal("DAX", Settings.GetString("Format"))
        End Using
    End Sub

    <Fact>
    Public Sub SaveAsGivesTheSelectedJobAnotherOutputFile()
        ' This folder is made before the form starts, so it holds both the job list and the job's
        ' files.
        Dim folder As String = UseNewDataDirectory()
        Using form As MainForm = StartMainForm()
            form.AddFileAction(folder & "/game.iso")
            ' SaveAction blocks on the modal save dialog. The answer callback types the new path
            ' into SaveFileDialog1 and confirms it.
            RunAnsweringDialogs(Sub() form.SaveAction(), Sub(dialog) ChooseFile(form.SaveFileDialog1, folder & "/renamed.cso"))
            Assert.Equal({folder & "/renamed.cso", "renamed.cso"}, {Row(form, 0).OutputFile, Row(form, 0).OutputName})
        End Using
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheSelectedJob()
        Using form As MainForm = StartMainForm()
            form.AddFileAction("/tmp/isos/first.iso")
            form.AddFileAction("/tmp/isos/second.iso")
            form.AddFileAction("/tmp/isos/third.iso")
            ' Position 1 is second.iso. Once all three rows are deleted, Start and Delete are both
            ' disabled.
            form.JobListBindingSource.Position = 1
            form.DeleteSelectedJob()
            Assert.Equal({"first.iso", "third.iso"}, InputNames(form))
            Assert.Equal(2, form.DataGridView1.RowCount)
            form.DeleteSelectedJob()
            form.DeleteSelectedJob()
            Assert.False(form.btnStart.Enabled)
            Assert.False(form.mbtnDelete.Enabled)
        End Using
    End Sub

    <Theory>
    <InlineData("C:\x\game.cso", "C:\x", "game.cso", "game", "CSO")>
    <InlineData("/tmp/x/game.cso", "/tmp/x", "game.cso", "game", "CSO")>
    <InlineData("/tmp/x\game.tar.gz", "/tmp/x", "game.tar.gz", "game.tar", "GZ")>
    Public Sub CalculateSplitsAPath(ByVal path As String, ByVal folder As String, ByVal name As String, ByVal bareName As String, ByVal extension As String)
        ' Both separators split the path, as /tmp/x\game.tar.gz shows. Only the last extension is
        ' taken, so the bare name is game.tar and the extension is upper-cased to GZ.
        Assert.Equal({folder, name, bareName, extension}, {CStr(Calc.GetPath(path)), CStr(Calc.GetFullName(path)), CStr(Calc.GetNameWithoutExt(path)), CStr(Calc.GetExtension(path))})
    End Sub

    <Fact>
    Public Sub SearchExistsDirWalksUpToAnExistingFolder()
        Dim folder As String = UseNewDataDirectory()
        ' The search walks up from the missing gone/deeper to the new folder. For the relative
        ' name nowhere, with no existing ancestor, it falls back to MyDocuments.
        Assert.Equal(folder, Calc.SearchExistsDir(folder & "/gone/deeper"))
        Assert.Equal(My.Computer.FileSystem.SpecialDirectories.MyDocuments, Calc.SearchExistsDir("nowhere"))
    End Sub
End Class
