' Holds state fields for this part of the main form class (a DataSet, a Boolean flag, a CurView
' value and a string) and declares a two-member enumeration.
Imports Janus.Windows
Imports Janus.Windows.UI
Imports Janus.Windows.UI.Dock
Imports Janus.Windows.UI.CommandBars
Imports Janus.Windows.GridEX
Partial Public Class FrmMain

#Region " Variables "
    Private gridDataSourceView As DataSet

    Private lcFLLoad As Boolean

    ''' <summary>
    ''' Holds 0, which is no view, until assigned.
    ''' </summary>
    Private lcCurView As CurView
    Private lcCurPrj As String

#End Region

#Region " Enumerations "
    ''' <summary>
    ''' Members start at 1, so an unassigned DetailView variable holds 0 and matches neither member.
    ''' </summary>
    Enum DetailView
        Member = 1
        APT = 2
    End Enum

#End Region


End Class
