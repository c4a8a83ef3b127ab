' A Windows Forms user control whose designer-managed half declares the child controls for several
' input-and-result groups, each pairing text boxes and combo boxes with a button and result
' labels, some grouped inside panels. It also declares a public event and a Shakhesha field shared
' by the whole control, and its Dispose releases designer components before the base control.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MohasebehShakhesha
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base control's cleanup run even when disposing the component
        ' container throws.
        Try
            ' Components are released only on an explicit Dispose, not during finalization, and
            ' the container stays Nothing when the designer created no components.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses elsewhere in the class bind to these controls, and rebinds
    ''' them automatically if a field is reassigned.
    ''' </summary>
    Friend WithEvents btnMohasebehMasrafKalory As System.Windows.Forms.Button
    Friend WithEvents cboJensiatMasrafKalory As System.Windows.Forms.ComboBox
    Friend WithEvents txtVAznMasrafKalory As System.Windows.Forms.TextBox
    Friend WithEvents txtGhadMasrafKalory As System.Windows.Forms.TextBox
    Friend WithEvents txtSenMasrafKaolry As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    ''' <summary>
    ''' The controls from here through the next panel field are laid out as separate groups, each
    ''' with its own button and result labels.
    ''' </summary>
    Friend WithEvents PanelTodeyeAzoleh As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblJavabTodeyeAzoleh2 As System.Windows.Forms.Label
    Friend WithEvents lblJavabTodeyeAzoleh1 As System.Windows.Forms.Label
    Friend WithEvents btnMohasebehTodeyeAzoleh2 As System.Windows.Forms.Button
    Friend WithEvents cboJensiat2TodeyeAzoleh As System.Windows.Forms.ComboBox
    Friend WithEvents txtVazn2TodeyeAzoleh As System.Windows.Forms.TextBox
    Friend WithEvents txtGhad1TodeyeAzoleh As System.Windows.Forms.TextBox
    Friend WithEvents cboJensiat1TodeyeAzoleh As System.Windows.Forms.ComboBox
    Friend WithEvents txtVazn1TodeyeAzoleh As System.Windows.Forms.TextBox
    Friend WithEvents btnMohasebehTodeyeAzoleh1 As System.Windows.Forms.Button
    Friend WithEvents txtDorKamarTodeyeAzoleh As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents lblJavabTodeyeAzolehSathBadan As System.Windows.Forms.Label
    Friend WithEvents btnMohasebehTodeyeAzolehSathBadan As System.Windows.Forms.Button
    Friend WithEvents txtVazn3TodeyeAzolehSathBadan As System.Windows.Forms.TextBox
    Friend WithEvents txtGhad3TodeyeAzolehSathBadan As System.Windows.Forms.TextBox
    Friend WithEvents PanelTaeinJoseh As System.Windows.Forms.Panel
    Friend WithEvents lblJavabTaeinJoseh As System.Windows.Forms.Label
    Friend WithEvents btnMohasebehTaeinJoseh As System.Windows.Forms.Button
    Friend WithEvents cboJensiatTaeinJoseh As System.Windows.Forms.ComboBox
    Friend WithEvents txtMochDastTaeinJoseh As System.Windows.Forms.TextBox
    Friend WithEvents txtGhadTaeinJoseh As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents lblBargasht As System.Windows.Forms.Label

    ''' <summary>
    ''' Listeners attach through AddHandler or a WithEvents field, and RaiseEvent does nothing when
    ''' no listener is attached.
    ''' </summary>
    Public Event BargashtClickShod As BargashtClickShodEventHandler

    ''' <summary>
    ''' Holds one Shakhesha instance for the whole control and stays Nothing until code assigns it.
    ''' </summary>
    Private ShakhesJari As Shakhesha
End Class
