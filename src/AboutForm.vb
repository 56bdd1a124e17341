''' <summary>
''' Backs an about dialog: each link label's click handler tries to open a fixed web address through
''' the shell and, if that throws, shows the same address in an information box instead. On load,
''' the title label gets the product name and the application's major, minor and build numbers, and
''' the close button closes the form.
''' </summary>
Friend NotInheritable Class AboutForm

    Private Sub LinkIcons_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkIcons.LinkClicked
        ' Process.Start hands the address to the shell's default handler and can throw if none is
        ' registered; the Catch keeps the dialog alive and still gives the user the address to
        ' copy.
        Try
            System.Diagnostics.Process.Start("http://www.famfamfam.com")
        Catch
            MsgBox("http://www.famfamfam.com", MsgBoxStyle.Information)
        End Try
    End Sub

    Private Sub LinkDeveloper_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkDeveloper.LinkClicked
        Try
            System.Diagnostics.Process.Start("http://www.smallbusinessicons.com")
        Catch
            MsgBox("http://www.smallbusinessicons.com", MsgBoxStyle.Information)
        End Try
    End Sub

    Private Sub LinkGroupList_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkGroupList.LinkClicked
        Try
            System.Diagnostics.Process.Start("http://www.iconarchive.com")
        Catch
            MsgBox("http://www.iconarchive.com", MsgBoxStyle.Information)
        End Try
    End Sub

    Private Sub LinkSbi_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkSbi.LinkClicked
        Try
            System.Diagnostics.Process.Start("http://www.brilefen.com/mratio")
        Catch ex As Exception
            MsgBox("http://www.brilefen.com/mratio", MsgBoxStyle.Information)
        End Try
    End Sub

    Private Sub AboutForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' For version 2.1.345 the text is "mRatio 2", separator, "1", separator, "345", where the
        ' separator is what StringTable.Lookup returns for that key; Revision is not shown.
        Me.TitleLabel.Text = "mRatio " & My.Application.Info.Version.Major & StringTable.Lookup(421075599) & My.Application.Info.Version.Minor & StringTable.Lookup(421075599) & My.Application.Info.Version.Build
    End Sub

    Private Sub CloseButton_Click(sender As Object, e As EventArgs) Handles CloseButton.Click
        Me.Close()
    End Sub
End Class
