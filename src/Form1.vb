' Declares the designer-side half of a Windows Forms window, which holds its controls and the
' byte-transfer state the rest of the form works with. Dispose releases the designer's component
' container before the base form tears down its window. The controls are numeric inputs, labels,
' checkboxes, buttons, group boxes, a picture box, a progress bar, menu items and a timer. The
' fields in the Local Variables region hold a receive buffer, transfer sizes, a status byte and a
' watchdog counter, and any method of the form can share them.
Imports System.Threading

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Dispose run even if releasing the component container
        ' throws.
        Try
            ' Components are released only on an explicit Dispose call (disposing True), because
            ' on the finalizer path managed objects may already be gone. The container is Nothing
            ' when no designer components were created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base Form releases the window handle and its child controls here.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses elsewhere in the class attach event handlers to these
    ''' controls, and Friend makes them reachable from the rest of the assembly.
    ''' </summary>
    Friend WithEvents RevLimit As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents StaticAngle As System.Windows.Forms.NumericUpDown
    Friend WithEvents DelayComp As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents PulsesPerRev As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents IgnAnglePoint10Map2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents IgnAnglePoint9Map2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents IgnAnglePoint8Map2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents IgnAnglePoint7Map2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents IgnAnglePoint6Map2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents IgnAnglePoint5Map2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents IgnAnglePoint4Map2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents IgnAnglePoint3Map2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents IgnAnglePoint2Map2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents IgnAnglePoint1Map2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents IgnitionMap As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents Advance As System.Windows.Forms.NumericUpDown
    Friend WithEvents ButtonProgram As System.Windows.Forms.Button
    Friend WithEvents LabelProgram As System.Windows.Forms.Label
    Friend WithEvents LabelRead As System.Windows.Forms.Label
    Friend WithEvents ButtonRead As System.Windows.Forms.Button
    Friend WithEvents ConnectToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A Windows Forms timer raises Tick on the UI thread, so its handler can read these fields and
    ''' controls without locking.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProgressBar As System.Windows.Forms.ProgressBar
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents ButtonMinusIgn2 As System.Windows.Forms.Button
    Friend WithEvents ButtonPlusIgn2 As System.Windows.Forms.Button
    Friend WithEvents Label199 As System.Windows.Forms.Label
    Friend WithEvents ButtonMinusIgn1 As System.Windows.Forms.Button
    Friend WithEvents ButtonPlusIgn1 As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents IgnMapSw As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents TriggerMode_1 As System.Windows.Forms.CheckBox
    Friend WithEvents TriggerMode_2 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents StartRpm As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelStartingRetard As System.Windows.Forms.Label
    Friend WithEvents StartingRetard As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelStaticAngle2 As System.Windows.Forms.Label
    Friend WithEvents StaticAngle2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelStaticAngle2_ As System.Windows.Forms.Label

#Region "Local Variables"
    'Used by Program or read buttons
    Private strFilename As String = ""

    'Port 
    Private data As UInt32
    Private bW As UInt32
    ''' <summary>
    ''' As a Byte, this counter runs from 0 to 255, and with Visual Basic's default overflow
    ''' checking, adding 1 at 255 throws OverflowException.
    ''' </summary>
    Private cnt As Byte = 0
    ''' <summary>
    ''' Visual Basic array bounds are inclusive, so this buffer holds 257 bytes, indexed 0 to 256.
    ''' </summary>
    Private rxData(256) As Byte
    ''' <summary>
    ''' Unsigned sizes start at 0 and cannot go negative.
    ''' </summary>
    Private rxSize As UInt32
    Private txSize As UInt32

    ''' <summary>
    ''' The status byte is kept so the result of the last call can be tested afterward.
    ''' </summary>
    Private ftStatus As Byte 'Used as return from FTDI function calls

    'Watchdogs while loops.
    Private ConnectTimerCnt As Byte

#End Region

End Class
