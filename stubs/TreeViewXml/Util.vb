' Stand-in for the TreeViewXml library's image helper: writes an ImageList's images to files.
Imports System.Drawing.Imaging
Imports System.IO

Public Class Util

    ''' <summary>
    ''' Saves each image as "index.extension" in the folder, for example 5.png, creating the folder
    ''' when it is missing.
    ''' </summary>
    Public Shared Sub ImageListToFiles(ByVal imageList As ImageList, ByVal folder As String, ByVal format As ImageFormat)
        Directory.CreateDirectory(folder)
        For index As Integer = 0 To imageList.Images.Count - 1
            imageList.Images(index).Save(Path.Combine(folder, index & "." & format.ToString().ToLower()), format)
        Next
    End Sub
End Class
