''' <summary>
''' Copies a folder with all its files and sub-folders, raising the progress in bytes after each
''' file (the project export of Frm0_ProjectSelection).
''' </summary>
Public Class DirectoryCopy
    Public Delegate Sub ProgressEventHandler(sender As Object, e As ProgressEventArgs)

    Public Class ProgressEventArgs
        Inherits EventArgs
        Public Property BytesCopied As Long
        Public Property TotalBytes As Long
    End Class

    Public Shared Sub DirectoryCopy(ByVal source As IO.DirectoryInfo, ByVal destination As String, ByVal progress As ProgressEventHandler)
        ' The total is measured once, and this one args object is handed down every recursion, so
        ' BytesCopied keeps adding up across all sub-folders.
        Dim e As New ProgressEventArgs With {.TotalBytes = Frm0_ProjectSelection.DirSize(source)}
        CopyFolder(source, destination, progress, e)
    End Sub

    Private Shared Sub CopyFolder(ByVal source As IO.DirectoryInfo, ByVal destination As String, ByVal progress As ProgressEventHandler, ByVal e As ProgressEventArgs)
        IO.Directory.CreateDirectory(destination)
        For Each f As IO.FileInfo In source.GetFiles()
            ' A file already at the destination is overwritten.
            f.CopyTo(IO.Path.Combine(destination, f.Name), True)
            e.BytesCopied += f.Length
            ' If DirSize reports 40 for two files of 10 and 30 bytes, handlers see 10 then 40; a
            ' total of 0 raises nothing.
            If progress IsNot Nothing And e.TotalBytes > 0 Then progress(Nothing, e)
        Next
        For Each d As IO.DirectoryInfo In source.GetDirectories()
            CopyFolder(d, IO.Path.Combine(destination, d.Name), progress, e)
        Next
    End Sub
End Class
