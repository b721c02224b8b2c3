' Declares the fields of a Windows Forms window: rows of buttons, toolbar buttons, labels, menu
' items and separators, along with a few shared fields. It also declares two kernel32 functions
' for reading and writing INI-style profile files. The constructor builds the controls through
' InitializeComponent, and Dispose releases the designer's component container before the base
' form is disposed. Because every control is declared WithEvents, handlers in other parts of this
' partial class can attach through Handles clauses.
Imports System.Runtime.InteropServices
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmmain
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The button groups are l0 to l6 (seven buttons), p0 to p13 and s0 to s13 (fourteen each), and
    ''' f8 to f13 (six). Each field stays Nothing until InitializeComponent assigns it.
    ''' </summary>
    Friend WithEvents l6 As System.Windows.Forms.Button
    Friend WithEvents l5 As System.Windows.Forms.Button
    Friend WithEvents l4 As System.Windows.Forms.Button
    Friend WithEvents l3 As System.Windows.Forms.Button
    Friend WithEvents l2 As System.Windows.Forms.Button
    Friend WithEvents l1 As System.Windows.Forms.Button
    Friend WithEvents l0 As System.Windows.Forms.Button
    Friend WithEvents p13 As System.Windows.Forms.Button
    Friend WithEvents p12 As System.Windows.Forms.Button
    Friend WithEvents p11 As System.Windows.Forms.Button
    Friend WithEvents p10 As System.Windows.Forms.Button
    Friend WithEvents p9 As System.Windows.Forms.Button
    Friend WithEvents p8 As System.Windows.Forms.Button
    Friend WithEvents p7 As System.Windows.Forms.Button
    Friend WithEvents p6 As System.Windows.Forms.Button
    Friend WithEvents p5 As System.Windows.Forms.Button
    Friend WithEvents p4 As System.Windows.Forms.Button
    Friend WithEvents p3 As System.Windows.Forms.Button
    Friend WithEvents p2 As System.Windows.Forms.Button
    Friend WithEvents p1 As System.Windows.Forms.Button
    Friend WithEvents p0 As System.Windows.Forms.Button
    Friend WithEvents s13 As System.Windows.Forms.Button
    Friend WithEvents s12 As System.Windows.Forms.Button
    Friend WithEvents s11 As System.Windows.Forms.Button
    Friend WithEvents s10 As System.Windows.Forms.Button
    Friend WithEvents s9 As System.Windows.Forms.Button
    Friend WithEvents s8 As System.Windows.Forms.Button
    Friend WithEvents s7 As System.Windows.Forms.Button
    Friend WithEvents s6 As System.Windows.Forms.Button
    Friend WithEvents s5 As System.Windows.Forms.Button
    Friend WithEvents s4 As System.Windows.Forms.Button
    Friend WithEvents s3 As System.Windows.Forms.Button
    Friend WithEvents s2 As System.Windows.Forms.Button
    Friend WithEvents s1 As System.Windows.Forms.Button
    Friend WithEvents s0 As System.Windows.Forms.Button
    Friend WithEvents f13 As System.Windows.Forms.Button
    Friend WithEvents f12 As System.Windows.Forms.Button
    Friend WithEvents f11 As System.Windows.Forms.Button
    Friend WithEvents f10 As System.Windows.Forms.Button
    Friend WithEvents f9 As System.Windows.Forms.Button
    Friend WithEvents f8 As System.Windows.Forms.Button
    Friend WithEvents transemxp As System.Windows.Forms.Button
    Friend WithEvents btndonate As System.Windows.Forms.Button
    Friend WithEvents ToolStripButton14 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton15 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton16 As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnqsg As System.Windows.Forms.Button
    Friend WithEvents btnupdate As System.Windows.Forms.Button
    Friend WithEvents ToolStripButton17 As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnmove As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbsavedisk As System.Windows.Forms.ToolStripButton
    Friend WithEvents tslx As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tsly As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btncenter As System.Windows.Forms.ToolStripButton
    Friend WithEvents bgimg As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents stretch As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents center As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator

    ''' <summary>
    ''' A class-level Dim is Private. Point is a value type, so this field starts at (0, 0).
    ''' </summary>
    Dim p As Point
    ''' <summary>
    ''' Nothing is assigned to this array here, so it is Nothing until some other code fills it.
    ''' </summary>
    Protected EquipmentSelections As Button()
    ''' <summary>
    ''' In VB, 13 is the upper bound, so this array holds fourteen slots, indexed 0 to 13, and each
    ''' slot is Nothing until assigned.
    ''' </summary>
    Private btnarray(13) As Button
    ''' <summary>
    ''' This is the ANSI entry point. The caller must pass a string already padded to at least nSize
    ''' characters as lpReturnedString, because the function writes into that buffer. It returns the
    ''' number of characters copied, not counting the terminating null, so the caller trims the
    ''' buffer to that length.
    ''' </summary>
    Private Declare Function GetPrivateProfileString Lib "kernel32" Alias "GetPrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As String, ByVal nSize As Int32, ByVal lpFileName As String) As Int32
    ''' <summary>
    ''' A nonzero return means success. A Nothing key removes the whole section, and a Nothing value
    ''' removes just that key.
    ''' </summary>
    Private Declare Function WritePrivateProfileString Lib "kernel32" Alias "WritePrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Int32

    ''' <summary>
    ''' InitializeComponent must run before any handler or other member touches the control fields.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' components is Nothing when the designer created no container. When disposing is
            ' False, the call comes from finalization, so managed objects are left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Because this call sits in Finally, the base form is still disposed even if
            ' components.Dispose throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
