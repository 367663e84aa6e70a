' Sets up grid columns and exports the database as an XML archive. SetColumn4PE takes a grid's
' column collection, shows and arranges only the icon, SYSADDR and DESCRI columns, and sorts by
' the chosen column. ExportDB first recomputes the block descriptions. It then writes every table
' of the database to its own XML and XSD file in a temporary folder and has CDZipNET pack those
' files into one encrypted zip. Finally it copies the zip to the chosen path and removes the
' temporary files.
Imports System.IO.File
Imports Janus.Windows.GridEX
Imports System.Xml
Imports System.Drawing.Imaging
Imports System.IO
Imports JetOleDb

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Columns other than the three listed are hidden and cannot be filtered. DESCRI gets a caption
    ''' and a position but its Visible flag is left as it was.
    ''' </summary>
    Private Sub SetColumn4PE(ByVal C2Sort As String, ByVal ColumnCol As GridEXColumnCollection)
        Dim ColField As GridEXColumn

        For Each ColField In ColumnCol
            Select Case UCase(ColField.DataMember)
                Case "ICON"
                    ColField.Visible = True
                    ColField.Width = 30
                    ColField.Position = 1
                    ColField.AllowDrag = False
                Case "SYSADDR"
                    ColField.Visible = True
                    ColField.Caption = My.Resources.Ind_Logico
                    ColField.HeaderAlignment = TextAlignment.Center
                    ColField.TextAlignment = TextAlignment.Far
                    ColField.Width = 120
                    ColField.EditType = EditType.NoEdit
                    ColField.Position = 2
                Case "DESCRI"
                    ColField.Caption = My.Resources.DESCRI
                    ColField.HeaderAlignment = TextAlignment.Center
                    ColField.TextAlignment = TextAlignment.Far
                    ColField.Width = 150
                    ColField.Position = 3
                    ColField.MaxLength = 50
                Case Else
                    ColField.Visible = False
                    ColField.FilterEditType = FilterEditType.None
            End Select

            ' C2Sort is compared with the upper-cased DataMember, so callers must pass it in upper
            ' case. For example, "SYSADDR" clears any sort keys and sorts the table ascending by
            ' that column.
            If C2Sort = UCase(ColField.DataMember) Then
                ColField.Table.SortKeys.Clear()
                ColField.Table.SortKeys.Add(ColField, SortOrder.Ascending)
            End If
        Next

    End Sub

    ''' <summary>
    ''' The enum values start at 1, so a variable left at its default of 0 matches no member.
    ''' </summary>
    Private Enum CurView
        vPE_SYSADDRESS = 1
        vCDP_SYSADDRESS = 2
        vAPP_ALFABETICO = 3
        vAPP_SYSADDRESS = 4
        vAPP_BLOCCO = 5
        vAPP_CARD = 6
        vMEMBER_ALFABETICO = 7
        vMEMBER_GROUP_APT = 8
        vBADGE_LOGIC_ADDR = 9
        vBADGE_FUNCTION = 10
        vBADGE_SYS_ADDR = 11
        vBADGE_SERIAL_NUMBER = 12
        vBLOCKS_DESCRI = 13
        vBLOCKS_FLOORS_DESCRI = 14
    End Enum
    Private Enum TypeObj
        typPI = 1
        typPE = 2
        typCDP = 3

    End Enum

    Private Enum TypeComit
        Comit_Add = 1
        Comit_Update = 2
        Comit_Delete = 3
    End Enum
    '----------------------------------------------------------------
    'Effettua l'export del DB in formato XML
    '----------------------------------------------------------------
    Private Function ExportDB(ByVal File2Save As String) As Boolean
        ' Returns True only when every step finishes; any exception shows a message and returns
        ' False.
        Dim DA As OleDbDataAdapter
        Dim Conn As OleDbConnection
        Dim DSS As DataSet
        Dim Z As CDZipNET
        Dim ZName As String
        Dim DirTemp As String
        Dim FName As String
        Dim TableName As String
        Dim DT_Table As DataTable
        Dim schemaTable As DataTable
        Dim i As Integer

        Try

            ' - Ricalcolo dei Blocchi e tabella tra di loro
            '   collegati

            MakeDESCRI_BLOCK_FLOOR()
            MakeDESCRI_BLOCK()

            Z = New CDZipNET
            ' Lista di file
            Z.ItemList = ""
            ' Only the file name is kept, and it is used later to delete a file of that name from
            ' the temp folder.
            FName = Path.GetFileName(File2Save)

            ' Creazione cartella temporanea per export DB
            If Not Directory.Exists(glPathCommonApplicationData & "\temp") Then Directory.CreateDirectory(glPathCommonApplicationData & "\temp")

            ' Creazione directory di appoggio per file XML
            DirTemp = glPathCommonApplicationData & "\temp\EXPXML"
            If Not Directory.Exists(DirTemp) Then Directory.CreateDirectory(DirTemp)

            ' Eventuale cancellazione di zip temporaneo su directory definitiva
            ZName = glPathCommonApplicationData & "\temp\Export.zip"
            ' Deleting an earlier Export.zip keeps old entries out of the new archive.
            If System.IO.File.Exists(ZName) Then System.IO.File.Delete(ZName)

            ' The export uses its own connection, built from the table adapter's connection
            ' string.
            Conn = New OleDbConnection(ANA_APTTableAdapter.Connection.ConnectionString)
            Conn.Open()

            ' Recupera elenco tabelle
            schemaTable = Conn.GetOleDbSchemaTable(OleDbSchemaGuid.Tables, New Object() {Nothing, Nothing, Nothing, "TABLE"})

            ' Ciclo su tabella
            For i = 0 To schemaTable.Rows.Count - 1
                ' The "TABLE" restriction limits the list to user tables. Column 2 of the schema
                ' rows holds the table name.
                TableName = schemaTable.Rows(i).Item(2)
                ' The brackets let table names that contain spaces or reserved words work in the
                ' query.
                DA = New OleDbDataAdapter("select * from [" & TableName & "]", Conn)

                DSS = New DataSet
                DA.Fill(DSS)

                DSS.DataSetName = "TABLE_" & TableName

                DT_Table = DSS.Tables(0)

                ' Each table gets a data file and a separate schema file, so column types can be
                ' read back with the data.
                DT_Table.WriteXml(DirTemp & "\" & TableName & ".XML", False)
                DT_Table.WriteXmlSchema(DirTemp & "\" & TableName & ".XSD", False)

                ' The file list is built as quoted paths, each followed by a space. For a table
                ' ANA_APT this adds "…\EXPXML\ANA_APT.XML" and then "…\EXPXML\ANA_APT.XSD".
                Z.ItemList = Z.ItemList & """" & DirTemp & "\" & TableName & ".XML"" "
                Z.ItemList = Z.ItemList & """" & DirTemp & "\" & TableName & ".XSD"" "

                DA = Nothing
                DSS = Nothing
            Next
            Conn.Close()

            ' Creazione del Zip
            Z.ZIPFile = ZName

            '-----------------------------------------------------------
            ' Opzioni di compressione e cifratura
            Z.EncryptFlag = True
            Z.EncryptCode = "<ZIP_PASSWORD>"
            Z.NoDirectoryNamesFlag = True
            Z.NoDirectoryEntriesFlag = True
            Z.AllQuiet = True
            Z.QuietFlag = True
            Z.ActionDZ = 4
            '-----------------------------------------------------------
            If Z.ErrorCode <> 0 Then

                ' The raised error lands in the Catch below, so a failed zip returns False and the
                ' temporary files stay in place.
                Err.Raise(10002, , "ERR:" & Z.ErrorCode.ToString)

            End If
            '-----------------------------------------------------------


            '-----------------------------------------------------------
            ' Copia di supporto
            '-----------------------------------------------------------

            System.IO.File.Copy(ZName, File2Save, True)
            ' The zip is deleted only after the copy, so the archive at File2Save is the only one
            ' left.
            System.IO.File.Delete(glPathCommonApplicationData & "\temp\" & FName)
            System.IO.File.Delete(ZName)

            ' Eliminazione Directory Temporanea Export XML
            Directory.Delete(DirTemp, True)

            MsgBox(My.Resources.EXPOK, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, My.Resources.warning)

            '-----------------------------------------------------------


            Return True

        Catch Exp As Exception
            ' The connection opened above is closed on a failure too.
            If Not IsNothing(Conn) Then Conn.Close()
            ' The resource message is shown followed by the exception text on a new line.
            MsgBox(My.Resources.ERREXPORT & vbCr & Exp.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, My.Resources.warning)
            Return False
        End Try
    End Function

End Class
