Imports System.IO
Imports System.Runtime.InteropServices.Marshal
Imports Env = System.Environment
Module ModGen

    ' Lista Colori Badge
    Enum enBadgeColor As Integer
        TPbadge_nero = 0
        TPbadge_rosso = 1
        TPbadge_verde = 2
        TPbadge_blu = 3
        TPbadge_arancione = 4
        TPbadge_grigio = 5
        TPbadge_giallo = 6
    End Enum
    ' Tipo di Progetto Abilitato con il Database
    Enum enTypePRJ As Integer
        Monofaligliare = 1
        Condominiale = 2
        Complesso = 3
    End Enum

    Enum enSubTypePRJ As Integer
        nD = 0
        Alfanumerico = 1
        Numerico = 2
    End Enum

    ' Colonne in Tabella PIANI
    Public Const glcID_TIPO_BADGE As Integer = 1
    Public Const glcID_FUNCTION_BADGE As Integer = 2

    ' Variabili globali

    Public glID_TYPE_PRJ As enTypePRJ
    Public glID_SUBTYPE_PRJ As enSubTypePRJ
    ''' <summary>
    ''' Same title and version pattern as the data folders, e.g. "App_0102" for version 1.2.
    ''' </summary>
    Public glRegRootEntry = String.Format(My.Application.Info.Title & "_{0}{1}", _
                                          Format(My.Application.Info.Version.Major, "00"), _
                                          Format(My.Application.Info.Version.Minor, "00"))

    Public glNAME_PRJ As String

    Public glPathCommonApplicationData As String
    Public glPathMyDocument As String
    Public glPathLogs As String
    Public glPathExport As String

    Public Const glcPwdExp As String = "#export_password#"
    Public Const glcPWDDB As String = "#password#"


    ' Dimensioni max indirizzi
    Public glcMaxADD_CDP As Object = &H186A0
    Public glcMaxADD_PE As Object = &H186FF

    Public glcMaxADD_PI_MONOF As Object = &HF9F
    Public glcMaxADD_PI As Object = &H1963F

    ' Nome file progetto corrente
    Public glPrjFileName As String

    ' Seriale in uscita
    Public glSN_OUT As String

    ' Crea Path in base al S.O.
    Public Sub MakeVistaPath(ByVal InfoTitle As String)

        Dim NameDir As String
        Dim NameApp As String
        ' An empty title falls back to the assembly title.
        If InfoTitle = "" Then
            NameApp = My.Application.Info.Title
        Else
            NameApp = InfoTitle
        End If

        ' Esegi la GetFolderPath passando CommonApplicationData (funzione windows)  
        glPathCommonApplicationData = Env.GetFolderPath(Environment.SpecialFolder.CommonApplicationData)

        ' Se la cartella non esiste la Creo.
        If Directory.Exists(glPathCommonApplicationData & "\" & "Calravia") = False Then Directory.CreateDirectory(glPathCommonApplicationData & "\" & "Calravia")
        glPathCommonApplicationData = glPathCommonApplicationData & "\" & "Calravia"

        ' The folder name is the title plus two-digit major and minor version, so title "App" at
        ' version 1.2 gives "App_0102". Each version then gets its own data folder.
        NameDir = NameApp & "_" & Format(My.Application.Info.Version.Major, "00") & Format(My.Application.Info.Version.Minor, "00")

        ' Se la cartella non esiste la Creo.
        If Directory.Exists(glPathCommonApplicationData & "\" & NameDir) = False Then Directory.CreateDirectory(glPathCommonApplicationData & "\" & NameDir)

        ' From here the path points at the per-version data folder, and the Logs folder below
        ' depends on it. The steps must keep this order.
        glPathCommonApplicationData = glPathCommonApplicationData & "\" & NameDir


        glPathMyDocument = _
            Env.GetFolderPath(Environment.SpecialFolder.Personal)

        ' Se la cartella non esiste la Creo.
        If Directory.Exists(glPathMyDocument & "\" & "Calravia") = False Then Directory.CreateDirectory(glPathMyDocument & "\" & "Calravia")
        glPathMyDocument = glPathMyDocument & "\" & "Calravia"

        ' Se la cartella non esiste la Creo.
        If Directory.Exists(glPathMyDocument & "\" & NameDir) = False Then Directory.CreateDirectory(glPathMyDocument & "\" & NameDir)

        ' The Export folder below is built on this per-version documents path, so this must come
        ' first.
        glPathMyDocument = glPathMyDocument & "\" & NameDir

        ' Directory Logs: Cartella di Logs, di fetto!!!
        ' DataBase da Usare e Cartella di Export
        ' Se la cartella non esiste la Creo.
        If Directory.Exists(glPathCommonApplicationData & "\" & "Logs") = False Then Directory.CreateDirectory(glPathCommonApplicationData & "\" & "Logs")
        glPathLogs = glPathCommonApplicationData & "\" & "Logs"

        If Directory.Exists(glPathMyDocument & "\" & "Export") = False Then Directory.CreateDirectory(glPathMyDocument & "\" & "Export")
        glPathExport = glPathMyDocument & "\" & "Export"


    End Sub
    Public Sub Compact(ByVal fileName As String)
        ' N.B. Fare sempre Backup file prima di compattare

        Dim ConnectionString As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & fileName & _
            ";Jet OLEDB:Database Password=#password#"
        Dim jro As Object = CreateObject("JRO.JetEngine")
        Dim compactArgs(0 To 1) As Object
        compactArgs(0) = ConnectionString
        ' The compacted copy goes to fileName plus ".tmp" in Jet 4 format (Engine Type 5), with
        ' the same password as the source.
        compactArgs(1) = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & _
          fileName & ".tmp ;Jet OLEDB:Engine Type=5;Jet OLEDB:Database Password=#password#"
        jro.GetType.InvokeMember("CompactDatabase", System.Reflection.BindingFlags.InvokeMethod, Nothing, jro, compactArgs)
        ' The original is deleted only after the compacted copy has been written: a failed
        ' compaction, such as a leftover .tmp file, reaches the caller before it. The copy then
        ' takes the original name.
        File.Delete(fileName)
        File.Move(fileName & ".tmp", fileName)
        On Error Resume Next
        ' Releases the JRO COM object now rather than waiting for garbage collection.
        ReleaseComObject(jro)
        jro = Nothing
    End Sub
    Public Sub SetRight2Left(ByRef Instance As Form)
        Try
            ' Imposta Direzione del Form
            If My.Application.UICulture.TextInfo.IsRightToLeft Then
                ' RightToLeftLayout mirrors the form only when RightToLeft is Yes, so the two are
                ' always set together.
                Instance.RightToLeft = RightToLeft.Yes
                Instance.RightToLeftLayout = True
            Else
                Instance.RightToLeft = RightToLeft.No
                Instance.RightToLeftLayout = False
            End If
        Catch ex As Exception

        End Try
    End Sub
End Module
