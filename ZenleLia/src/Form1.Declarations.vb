' Holds the form's data-access objects for OLE DB and SQL Server, a public DataSet and image
' column, and counters and flags for UI state, then builds and disposes the form.
Imports System.Data.OleDb               ' Access Imports
Imports AlexPilotti.FTPS.Client
Imports System
Imports System.ComponentModel
Imports System.Security.AccessControl
Imports Microsoft.Win32
Imports System.Data


Partial Public Class Form1
    Inherits System.Windows.Forms.Form
    Private conn As New OleDb.OleDbConnection
    Private sqlconn As New SqlClient.SqlConnection
    Private cmd As New OleDb.OleDbCommand
    Private sqlcmd As New SqlClient.SqlCommand
    Private sqlda As New SqlClient.SqlDataAdapter
    Private da As New OleDb.OleDbDataAdapter
    Public ds As New DataSet
    Public imageColumn As New DataGridViewImageColumn
    Private imagecell As New DataGridViewImageCell
    Private shiftbool As Boolean = False
    Private x As Integer = 1
    Private hidecount As Integer = 1
    ''' <summary>
    ''' In Visual Basic the bound 16 is the last index, so this array has 17 slots, 0 through 16.
    ''' </summary>
    Dim TempNode(16) As ListViewItem
    Dim count As Integer = 0
    Dim strMostExpensive As String = ""
    Private sortmode As ListSortDirection = ListSortDirection.Descending  ' Initialize the sort mode to descending
    Private printalldataset As New DataSet
    Private introw As Integer = 1
    Private updateclicked As Integer = 0

    ''' <summary>
    ''' InitializeComponent must run first so the form's controls exist before anything uses them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Child components are released only on an explicit Dispose call, not during
            ' finalization, and Finally runs base disposal even if this throws.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
