''' <summary>
''' Fills a rich text box at load from a file in the application's startup folder and titles the
''' window with the application version. Menu items select all of that box's text and copy its
''' current selection, so select-all then copy takes the whole text.
''' </summary>
Public Class WhatsNew
    Private Sub WhatsNew_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Version.ToString gives all four parts, such as 1.2.0.0.
        Me.Text = bt.ant(865363447) & My.Application.Info.Version.ToString
        ' Set before loading so this text stays if LoadFile throws, since the error is ignored.
        rtbWhatsNew.Text = bt.ant(865363226)
        Try
            rtbWhatsNew.LoadFile(Application.StartupPath & bt.ant(865363269))
            ' This runs only when LoadFile succeeds, so a loaded file opens with nothing
            ' highlighted.
            rtbWhatsNew.DeselectAll()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Two menu items share this handler, and any exception from Copy shows the no-selection
    ''' message whatever its cause.
    ''' </summary>
    Private Sub tsmiCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCopy.Click, ToolStripMenuItem1.Click
        Try
            rtbWhatsNew.Copy()
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show("No text has been selected.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub


    Private Sub tsmiSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiSelectAll.Click
        Try
            rtbWhatsNew.SelectAll()
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show("The Rich Text Box is not accessible at this time. Please try again later.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

End Class
