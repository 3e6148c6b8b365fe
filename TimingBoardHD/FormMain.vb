' Declares part of the main window form: how it disposes its designer components, some lap labels
' and a config context menu, and private fields holding an SQLite connection, three data tables,
' and display and sort settings.
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Odbc
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Data.SQLite
Imports System.Threading
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes the base form dispose itself even if releasing the components
        ' throws.
        Try
            ' When disposing is False the call comes from the finalizer, so the managed container
            ' is left alone; it is also skipped when Nothing.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers bind to these controls through Handles clauses.
    ''' </summary>
    Friend WithEvents LabelLap17 As System.Windows.Forms.Label
    Friend WithEvents LabelBestLap19 As System.Windows.Forms.Label
    Friend WithEvents LabelLastLapTime19 As System.Windows.Forms.Label
    Friend WithEvents LabelLap19 As System.Windows.Forms.Label
    Friend WithEvents ContextMenuStripConfig As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ConfigToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    Dim fileName As String

    Dim Connection As System.Data.SQLite.SQLiteConnection

    Dim ResultTable As DataTable
    Dim ClassTable As DataTable
    Dim ClassAllTable As DataTable

    Dim CurrentClassNo As Integer

    Dim SortOrder As String


    Dim TodayDataOnly As Boolean

    Dim DispRowCount As Integer
    Dim CurDispRow As Integer
    Dim DispMode As String

End Class
