Imports Ionic.Zip
Imports Ionic.Zlib

Namespace TAGI.Classes
''' <summary>
''' Builds one self-extracting console archive from each of five fixed data folders, writing each
''' executable next to those folders.
''' </summary>
Public Class CompressionDécompression
    ''' <summary>
    ''' Each Using block opens a new ZipFile, so one folder's entries never carry into the next
    ''' archive. The blocks share only the folder variable, which is set again before each
    ''' AddDirectory.
    ''' </summary>
    Public Shared Sub Compression()

        Dim répertoire As String = "U:\VALLELOR\9999.vallelor"

            Using zip As New ZipFile()
                ' The second argument is the folder's own name, so the archive holds the folder
                ' itself as its top-level directory rather than its loose contents. A folder
                ' ending in Aides.vallelor unpacks as that folder.
                zip.AddDirectory(répertoire, System.IO.Path.GetFileName(répertoire))
                zip.Comment = "Fichiers compressés auto-extractibles."
                ' The executable unpacks itself in a console window. The five archive names match
                ' the five executables the installer queues for download.
                zip.SaveSelfExtractor("U:\VALLELOR\9999.exe", SelfExtractorFlavor.ConsoleApplication)
            End Using
            Using zip As New ZipFile()
            répertoire = "U:\vallelor\Fichiers.vallelor"
            zip.AddDirectory(répertoire, System.IO.Path.GetFileName(répertoire))
            zip.Comment = "Fichiers compressés auto-extractibles."
            zip.SaveSelfExtractor("U:\VALLELOR\Fichiers.exe", SelfExtractorFlavor.ConsoleApplication)
        End Using
        Using zip As New ZipFile()
            répertoire = "U:\vallelor\Logiciel.vallelor"
            zip.AddDirectory(répertoire, System.IO.Path.GetFileName(répertoire))
            zip.Comment = "Fichiers compressés auto-extractibles."
            zip.SaveSelfExtractor("U:\VALLELOR\Logiciel.exe", SelfExtractorFlavor.ConsoleApplication)
        End Using
        Using zip As New ZipFile()
            répertoire = "U:\vallelor\Aides.vallelor"
            zip.AddDirectory(répertoire, System.IO.Path.GetFileName(répertoire))
            zip.Comment = "Fichiers compressés auto-extractibles."
            zip.SaveSelfExtractor("U:\VALLELOR\Aides.exe", SelfExtractorFlavor.ConsoleApplication)
        End Using
        Using zip As New ZipFile()
            répertoire = "U:\vallelor\Utilités.vallelor"
            zip.AddDirectory(répertoire, System.IO.Path.GetFileName(répertoire))
            zip.Comment = "Fichiers compressés auto-extractibles."
            zip.SaveSelfExtractor("U:\VALLELOR\Utilités.exe", SelfExtractorFlavor.ConsoleApplication)
        End Using
    End Sub

End Class
End Namespace
