''' <summary>
''' Plain public-field records of input and output files, names, output and level; Job adds Key.
''' </summary>
Public Class Job
    Public InputFile, OutputFile, InputName, OutputName, Output As String
    Public Level As Integer
    Public Key As String
End Class

Public Class JobP
    Public InputFile, OutputFile, InputName, OutputName, Output As String
    Public Level As Integer
End Class
