Imports System.Threading
Imports System.IO


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes sure the base form is disposed even if disposing the component list
        ' throws.
        Try
            ' disposing is False when called from the finalizer, where other managed objects must
            ' not be touched, so the component list is only disposed on an explicit Dispose.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents HelpToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents HelpProvider1 As HelpProvider

#Region "Declarations"

    ''' <summary>
    ''' StreamWriter buffers its output, so text does not reach the disk until Flush or Close. The
    ''' file stays open and locked for as long as the writer exists.
    ''' </summary>
    Dim objWriter As StreamWriter

    ''' <summary>
    ''' Decimal keeps decimal fractions such as 0.1 exact, so repeated additions do not drift the
    ''' way Double sums do.
    ''' </summary>
    Dim FileTime As Decimal             'time stamp for file
    Dim PollStep As Integer             'poll step: 0 R5, 1 R6, 2 user command
    '---------------------Excel Declarations----------------------
    Dim workbook As ClosedXML.Excel.XLWorkbook
    ''' <summary>
    ''' Integer fields start at 0 when they are not assigned.
    ''' </summary>
    Dim SheetNumber As Integer
    ''' <summary>
    ''' ClosedXML numbers worksheet rows and columns from 1, so 0 is not a usable row index.
    ''' </summary>
    Dim Row As Integer

#End Region

End Class
