' Stand-in for one member of the Visual Basic runtime on this machine: under Mono,
' My.Computer.FileSystem.CopyFile with a UIOption throws DirectoryNotFoundException, while the
' two-argument form works. frmMain.CopieFichierLangInit calls the four-argument form, so this
' FileSystem shadows My.Computer's and hands the copy on to the two-argument form.
Namespace My
    Partial Friend Class MyComputer
        Public Shadows ReadOnly FileSystem As New FichiersMono

        Friend Class FichiersMono
            Public Sub CopyFile(ByVal source As String, ByVal destination As String, ByVal showUI As Microsoft.VisualBasic.FileIO.UIOption, ByVal onUserCancel As Microsoft.VisualBasic.FileIO.UICancelOption)
                Microsoft.VisualBasic.FileIO.FileSystem.CopyFile(source, destination)
            End Sub
        End Class
    End Class
End Namespace
