''' <summary>
''' About box that fills its caption, labels and description from the assembly's metadata when it
''' loads, and takes the two button captions from Language; OK and Cancel both just close the form,
''' and neither sets a result.
''' </summary>
Public Class About

    Private Sub btnOK_Click(ByVal sender As System.Object, _
      ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, _
      ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub About_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Dim lang As New Language

        ' Language
        btnOK.Text = lang.Ok()
        btnCancel.Text = lang.Cancel()


        ' Set the title of the form.
        Dim applicationTitle As String
        ' An empty assembly title falls back to the assembly name with any extension stripped, so
        ' the caption still names the application.
        If My.Application.Info.Title <> "" Then
            applicationTitle = My.Application.Info.Title
        Else
            applicationTitle = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If
        Me.Text = String.Format("About {0}", applicationTitle)
        ' Initialize all of the text displayed on the About Box.
        Me.LabelProductName.Text = My.Application.Info.ProductName
        ' Version.ToString gives all four parts, as major.minor.build.revision.
        Me.LabelVersion.Text = String.Format("Version {0}", My.Application.Info.Version.ToString)
        Me.LabelCopyright.Text = My.Application.Info.Copyright
        Me.LabelCompanyName.Text = My.Application.Info.CompanyName
        Me.TextBoxDescription.Text = My.Application.Info.Description
    End Sub
End Class
