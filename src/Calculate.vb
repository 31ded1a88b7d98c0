Public Class Calculate
    Function GetExtension(ByVal FileName As String)
        Dim Ext, CheckDot As String

        ' Takes the last three characters, uppercased: for "a.gz" that is ".GZ", so the leading
        ' dot is dropped to give "GZ".
        Ext = Right(FileName.ToUpper, 3)
        CheckDot = Left(Ext, 1)
        If CheckDot = "." Then Ext = Right(FileName.ToUpper, 2)
        Return Ext
    End Function

    Function GetNameWithoutExt(ByVal FileName As String)
        Dim pos As Integer

        pos = FileName.LastIndexOfAny("\/".ToCharArray())
        Dim Name As String = FileName.Substring(pos + 1)
        Dim Ext As String = FileName.Substring(FileName.LastIndexOf(".") + 1)

        ' The extension and its dot are stripped, whatever its length: "C:\x\game.cso" gives "game".
        Name = Name.Substring(0, Name.Length - Ext.Length - 1)

        Return Name
    End Function

    Function GetFullName(ByVal FileName As String)
        Dim pos As Integer

        pos = FileName.LastIndexOfAny("\/".ToCharArray())
        Dim Name As String = FileName.Substring(pos + 1)

        Return Name
    End Function

    Function GetPath(ByVal FileName As String)
        Dim pos As Integer
        Dim Name As String

        pos = FileName.LastIndexOfAny("\/".ToCharArray())
        Name = FileName.Substring(0, pos)

        Return Name
    End Function

    Function SearchExistsDir(ByVal Path As String)
' Walks up one folder per pass; once no backslash or slash remains, GetPath throws and the catch
' returns My Documents.
SearchFunction:
        Try
            If Not IO.Directory.Exists(Path) Then Path = GetPath(Path)
            If Not IO.Directory.Exists(Path) Then GoTo SearchFunction
        Catch ex As Exception
            Path = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        End Try
        Return Path
    End Function
End Class
