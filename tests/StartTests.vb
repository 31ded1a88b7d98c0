Imports System.Windows.Forms
Imports Xunit

''' <summary>Start, language, the saved queue and the About box.</summary>
Public Class StartTests

    ''' <summary>
    ''' xUnit builds a new instance of the class for each test, so every test gets its own Settings
    ''' object and runs the constructor first.
    ''' </summary>
    Private ReadOnly Settings As New Settings

    Public Sub New()
        ' Each test starts from an empty data directory, so no settings or saved queue carry over
        ' from another test; the English default is what the tests that expect "File" rely on.
        UseNewDataDirectory()
        Settings.SetString("Language", "English")
        Settings.SetString("Format", "CSO")
    End Sub

    <Fact>
    Public Sub StartReadsTheSettingsAndAppliesTheLanguage()
        Settings.SetString("Language", "Russian")
        Settings.SetString("DeleteSource", "True")
        Settings.SetString("CopyToPSP", "False")
        Using form As MainForm = StartMainForm()
            Assert.Equal("Russian", form.cbxLanguage.Text)
            Assert.Equal("Файл", form.mnFile.Text)
            Assert.Equal("Старт", form.btnStart.Text)
            Assert.Equal("Статус:", form.Status.HeaderText)
            Assert.True(form.chbxDeleteSource.Checked)
            Assert.False(form.chbxCopyToPSP.Checked)
            ' The queue is empty in the fresh data directory, so Start stays disabled.
            Assert.False(form.btnStart.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub ASettingThatIsNoBooleanStopsTheLoadBeforeTheCommandLine()
        Settings.SetString("DeleteSource", "maybe")
        Settings.SetString("Language", "Russian")
        Dim form As MainForm = Nothing
        ' "maybe" cannot be read as a boolean, so exactly one dialog is expected. The load stops
        ' there, so the command-line ISO is never queued and the Russian language is never
        ' applied.
        Dim texts = RunAnsweringDialogs(Sub() form = StartMainForm("/tmp/isos/one.iso"))
        Settings.SetString("DeleteSource", "False")
        Using form
            Assert.Single(texts)
            Assert.Equal(0, form.JobListBindingSource.Count)
            Assert.Equal("File", form.mnFile.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ChoosingRussianChangesTheCaptionsAndIsSaved()
        Using form As MainForm = StartMainForm()
            Assert.Equal("File", form.mnFile.Text)
            form.chbxCopyToPSP.Select()
            form.mnSettings.ShowDropDown()
            form.mnLanguage.ShowDropDown()
            form.cbxLanguage.DroppedDown = True
            form.cbxLanguage.SelectedItem = "Russian"
            form.cbxLanguage.DroppedDown = False
            form.mnSettings.HideDropDown()
            form.chbxCopyToPSP.Select()
            Assert.True(form.chbxCopyToPSP.Focused)
            Assert.Equal("Файл", form.mnFile.Text)
            Assert.Equal("Удалить", form.mbtnDelete.Text)
            Assert.Equal("Копировать на PSP после сжатия", form.chbxCopyToPSP.Text)
            Assert.Equal("Russian", Settings.GetString("Language"))
        End Using
    End Sub

    <Fact>
    Public Sub TheQueueSavedOnCloseIsLoadedAtTheNextStart()
        Using first As MainForm = StartMainForm()
            first.AddFileAction("C:\isos\first.iso")
            first.AddFileAction("C:\isos\second.cso")
            first.Close()
        End Using
        Using second As MainForm = StartMainForm()
            Dim rows = second.JobListDataSet.JobList
            Assert.Equal(2, second.DataGridView1.RowCount)
            Assert.Equal({"C:\isos\first.iso", "C:\isos\second.cso"}, {rows(0).InputFile, rows(1).InputFile})
            Assert.Equal({"first.cso", "second.iso"}, {rows(0).OutputName, rows(1).OutputName})
            Assert.Equal({"9", "0"}, {rows(0).Level, rows(1).Level})
            Assert.Equal("Waiting", rows(1).Status)
            Assert.True(second.btnStart.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub AboutShowsItsCaptionsInTheSavedLanguage()
        Settings.SetString("Language", "Russian")
        Using about As New About()
            about.Show()
            ' DoEvents lets the form finish loading after Show, so the captions are read after the
            ' saved language is applied.
            Application.DoEvents()
            Assert.Equal("Ок", about.btnOK.Text)
            Assert.Equal("Отмена", about.btnCancel.Text)
            Assert.StartsWith("About ", about.Text)
            Assert.StartsWith("Version ", about.LabelVersion.Text)
        End Using
    End Sub
End Class
