Imports System.Collections.ObjectModel
Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports Microsoft.VisualBasic.ApplicationServices

' The forms share one message loop and one registry: no two tests run at once.
<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the program's forms as the program does, each test on a job list data file of its own.
''' The registry is the one of the HOME that the test command gives the test host.
''' </summary>
Friend Module FormTesting

    ''' <summary>Points |DataDirectory| at a new empty folder, and returns it.</summary>
    Friend Function UseNewDataDirectory() As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        AppDomain.CurrentDomain.SetData("DataDirectory", folder)
        Return folder
    End Function

    ''' <summary>Shows a new main form, loaded with these command-line arguments as My.Application.Run gives them.</summary>
    Friend Function StartMainForm(ByVal ParamArray args() As String) As MainForm
        GetType(ConsoleApplicationBase).GetProperty("InternalCommandLine", BindingFlags.NonPublic Or BindingFlags.Instance) _
            .SetValue(Global.ISO_Compressor.My.MyProject.Application, New ReadOnlyCollection(Of String)(args))
        Dim form As New MainForm()
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    ''' <summary>
    ''' Runs action; each modal window that it opens is handed to answer if given, else closed.
    ''' Returns the texts of those windows (a message box's message, else the window's title).
    ''' </summary>
    Friend Function RunAnsweringDialogs(ByVal action As Action, Optional ByVal answer As Action(Of Form) = Nothing) As List(Of String)
        Dim texts As New List(Of String)
        Dim seen As List(Of Form) = Application.OpenForms.Cast(Of Form)().ToList()
        Using timer As New Timer With {.Interval = 100}
            AddHandler timer.Tick,
                Sub()
                    For Each dialog As Form In Application.OpenForms.Cast(Of Form)().Except(seen).Where(Function(f) f.Modal AndAlso f.Visible).ToList()
                        seen.Add(dialog)
                        Dim message As FieldInfo = dialog.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                        texts.Add(If(message Is Nothing, dialog.Text, CStr(message.GetValue(dialog))))
                        If answer IsNot Nothing Then answer(dialog) Else dialog.Close()
                    Next
                End Sub
            timer.Start()
            action()
        End Using
        Return texts
    End Function

    ''' <summary>Types a file name into an open file dialog and confirms it.</summary>
    Friend Sub ChooseFile(ByVal dialog As FileDialog, ByVal fileName As String)
        Dim field = Function(name As String) GetType(FileDialog).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dialog)
        CType(field("fileNameComboBox"), ComboBox).Text = fileName
        CType(field("openSaveButton"), Button).PerformClick()
    End Sub

    ''' <summary>The input names of the queued jobs, in order.</summary>
    Friend Function InputNames(ByVal form As MainForm) As IEnumerable(Of String)
        Return form.JobListDataSet.JobList.Cast(Of JobListDataSet.JobListRow)().Select(Function(r) r.InputName)
    End Function
End Module
