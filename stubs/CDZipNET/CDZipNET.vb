' Stand-in for the CDZipNET zip component (third-party, served by no registry), with only the
' members ExportDB (FrmMain.ViewEnumsAndExport.vb) uses. The zip work, password included, is SharpZipLib's.
Imports System.IO
Imports ICSharpCode.SharpZipLib.Zip

Public Class CDZipNET

    ' Space-separated list of file paths, each in double quotes.
    Public Property ItemList As String = ""
    Public Property ZIPFile As String = ""
    Public Property EncryptFlag As Boolean
    Public Property EncryptCode As String = ""
    ' True: entries carry the file name only.
    Public Property NoDirectoryNamesFlag As Boolean
    ' No folder entries are ever written: the list names files only.
    Public Property NoDirectoryEntriesFlag As Boolean
    ' No dialogs are shown in any case.
    Public Property AllQuiet As Boolean
    Public Property QuietFlag As Boolean
    ' 0 when the last action succeeded; 1 a listed file could not be read, 2 the zip not written.
    Public ReadOnly Property ErrorCode As Integer
        Get
            Return lcErrorCode
        End Get
    End Property

    Private lcErrorCode As Integer
    Private lcAction As Integer

    ' Setting 4 zips the files of ItemList into ZIPFile.
    Public Property ActionDZ As Integer
        Get
            Return lcAction
        End Get
        Set(ByVal value As Integer)
            lcAction = value
            If value = 4 Then MakeZip()
        End Set
    End Property

    Private Sub MakeZip()
        Dim Items As New List(Of String)
        Dim Item As String = ""
        Dim InQuote As Boolean
        Dim Ch As Char
        Dim ZS As ZipOutputStream = Nothing
        Dim Entry As ZipEntry
        Dim Name As String

        For Each Ch In ItemList & " "
            If Ch = """"c Then
                InQuote = Not InQuote
            ElseIf Ch = " "c And Not InQuote Then
                If Item <> "" Then Items.Add(Item)
                Item = ""
            Else
                Item = Item & Ch
            End If
        Next

        lcErrorCode = 2
        Try
            ZS = New ZipOutputStream(File.Create(ZIPFile))
            If EncryptFlag Then ZS.Password = EncryptCode
            For Each Item In Items
                ' The list holds Windows paths: CleanName makes "\" a folder separator.
                Name = ZipEntry.CleanName(Item)
                If NoDirectoryNamesFlag Then Name = Mid(Name, InStrRev(Name, "/") + 1)
                lcErrorCode = 1
                Dim Data As Byte() = File.ReadAllBytes(Item)
                lcErrorCode = 2
                Entry = New ZipEntry(Name)
                Entry.DateTime = File.GetLastWriteTime(Item)
                Entry.Size = Data.Length
                ZS.PutNextEntry(Entry)
                ZS.Write(Data, 0, Data.Length)
                ZS.CloseEntry()
            Next
            ZS.Finish()
            ZS.Close()
            lcErrorCode = 0
        Catch
            If ZS IsNot Nothing Then ZS.Dispose()
            If File.Exists(ZIPFile) Then File.Delete(ZIPFile)
        End Try
    End Sub

End Class
