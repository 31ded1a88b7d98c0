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
End Module
