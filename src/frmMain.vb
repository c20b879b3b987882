' Declares the designer-managed part of the main window: the control fields are declared
' WithEvents so that handlers can bind to them with Handles, the constructor builds the form, and
' Dispose releases the component container before the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents StageMode_0 As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Despite the shared prefix, infoLabel_7, infoLabel_5 and infoLabel_4 are TextBox controls,
    ''' while infoLabel_6 down to infoLabel_0 are Labels.
    ''' </summary>
    Friend WithEvents infoLabel_7 As System.Windows.Forms.TextBox
    Friend WithEvents infoLabel_5 As System.Windows.Forms.TextBox
    Friend WithEvents infoLabel_4 As System.Windows.Forms.TextBox
    Friend WithEvents infoLabel_6 As System.Windows.Forms.Label
    Friend WithEvents infoLabel_2 As System.Windows.Forms.Label
    Friend WithEvents infoLabel_1 As System.Windows.Forms.Label
    Friend WithEvents infoLabel_0 As System.Windows.Forms.Label
    Friend WithEvents MotorCmd_3 As System.Windows.Forms.Button

    ''' <summary>
    ''' Construction does nothing beyond calling InitializeComponent.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes the base Form disposal run even if disposing the container throws.
        Try
            ' The container is released only on explicit disposal, when disposing is True, and
            ' only if it was ever assigned.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
