' Declares the designer-managed part of a table-ordering form: the form's buttons, labels, panel
' and group box, plus the state the form keeps for orders. That state covers group and menu codes
' and indices, fonts, colors for order-line states, and amount counters. Orders and tables each
' get their own SQL Server Compact DataSet, data adapter and connection. The constructor sets
' defaults before InitializeComponent builds the controls, and Dispose releases the component
' container before the base form is torn down.
Imports System
Imports System.Runtime.InteropServices
Imports System.Media
Imports System.IO.Ports

Imports System.Data
Imports System.Data.Odbc
Imports System.Data.OleDb
Imports System.Data.SqlServerCe


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmTableOrder
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block guarantees MyBase.Dispose runs even if disposing the components
        ' throws.
        Try
            ' When disposing is False the call comes from finalization, so managed components are
            ' left alone; components may also be Nothing if the designer added none.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These group buttons share the prefix held in gName, so a name such as "btG05" is that prefix
    ''' plus a two-digit number.
    ''' </summary>
    Friend WithEvents btG05 As System.Windows.Forms.Button
    Friend WithEvents btG06 As System.Windows.Forms.Button
    Friend WithEvents btG07 As System.Windows.Forms.Button
    Friend WithEvents btG08 As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents btM16 As System.Windows.Forms.Button
    Friend WithEvents btM17 As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btLong As System.Windows.Forms.Button
    Friend WithEvents lbLong As System.Windows.Forms.Label
    Friend WithEvents lbPrint As System.Windows.Forms.Label
    Friend WithEvents lbItem As System.Windows.Forms.Label
    Friend WithEvents btConfirm2 As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents lbCornerBR As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents btBillDrawer As System.Windows.Forms.Button
    Friend WithEvents lbPrint2 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents lbDetail As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label

    Private gCode As String
    Private gRows As String
    Private mCode As String
    Private mRows As String
    ''' <summary>
    ''' gLast is 8, which matches the highest-numbered group button declared here, btG08.
    ''' </summary>
    Private Const gName = "btG"
    Private Const gLast = 8
    Private iGroup As Integer
    Private iMenu As Integer
    Private font1 As New Font("Microsoft Sans Serif", 8.25F)
    Private font2 As New Font("Microsoft Sans Serif", 10.0F)
    Private prevGroup As String

    '-------------------Member Variable------------------------
    Private sameGroup As Boolean = False
    ''' <summary>
    ''' The order DataSet and adapter exist from construction, while connOrder starts as Nothing.
    ''' </summary>
    Private dsOrder As New DataSet
    Private daOrder As New SqlCeDataAdapter
    Private connOrder As SqlCeConnection
    '------------------Order Variable------------------

    Private colorOnhold As Color = Color.PaleGreen
    ''' <summary>
    ''' Each color marks a different order-line state: pale green for on hold, cyan for new, pink
    ''' for void and yellow for delete.
    ''' </summary>
    Private colorNew As Color = Color.Cyan
    Private colorVoid As Color = Color.Pink
    Private colorDelete As Color = Color.Yellow
    Private jAmount As Integer = 0
    Private sAmount As String
    '----------------------
    Private dsTable As New DataSet
    Private daTable As New SqlCeDataAdapter
    ''' <summary>
    ''' connTable likewise stays Nothing at construction, and daTable and dsTable exist from the
    ''' start with no connection attached.
    ''' </summary>
    Private connTable As SqlCeConnection
    ''' <summary>
    ''' tbTable is set to "TableTb" in the constructor.
    ''' </summary>
    Private tbTable As String
    Private op1 As String
    Private op2 As Single
    ''' <summary>
    ''' Both counters are explicitly reset to 0 in the constructor.
    ''' </summary>
    Private iAmount, iAmount2 As Integer
    Private lastCell As Point


    '---------------------------------------
    Public Sub New()
        ' These fields are assigned before InitializeComponent, so they already hold their
        ' starting values while the controls are being created.
        sAmount = space0
        tbTable = "TableTb"
        iAmount = 0
        iAmount2 = 0
        InitializeComponent()
    End Sub

End Class
