''' <summary>
''' About dialog that fills its caption and labels from the assembly's metadata when it loads,
''' writes a fixed message into the description box, closes on OK, and opens a web page from a link
''' label.
''' </summary>
Public NotInheritable Class AcercaDe

    Private Sub AcercaDe_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Dar formato al título del cuadro de diálogo. (Tenga en cuenta que AssemblyInfo ha ocupado todo automáticamente desde el menú de proyecto).
        Dim ApplicationTitle As String
        ' An empty title falls back to the assembly name with anything after its last dot removed,
        ' so an assembly named "My.Tool" would show as "My".
        If My.Application.Info.Title <> "" Then
            ApplicationTitle = My.Application.Info.Title
        Else
            ApplicationTitle = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If
        Me.Text = String.Format("About {0}", ApplicationTitle)
        Me.LabelProductName.Text = My.Application.Info.ProductName
        Me.LabelVersion.Text = String.Format("Version {0}", My.Application.Info.Version.ToString)
        Me.LabelCopyright.Text = My.Application.Info.Copyright
        Me.LabelCompanyName.Text = My.Application.Info.CompanyName
        ' Assigning Text replaces whatever the box held, so it must come before the AppendText
        ' calls or their lines would be wiped.
        Me.TextBoxDescription.Text = "Thank you for using this program. If you enjoyed it a suggested $5.00 dlls donation would be welcome and greatly appreciated. To donate please click the link below." & System.Environment.NewLine & System.Environment.NewLine
        Me.TextBoxDescription.AppendText("Got questions, suggestions? Please send an email to contact@example.com" & System.Environment.NewLine & System.Environment.NewLine)
        Me.TextBoxDescription.AppendText("This software is provided as is without express or implied warranty." & System.Environment.NewLine & System.Environment.NewLine)
    End Sub

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        Me.Close()
    End Sub


    Private Sub DonateLink_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles DonateLink.LinkClicked
        Dim url As String = "http://www.donations.example"
        ' Passing a URL to Process.Start hands it to the shell, which opens it in the default
        ' browser.
        Process.Start(url)
    End Sub
End Class
