' Declares the child controls of a user control and releases its designer component container on
' disposal. Its fields include numeric calc editors, ProEssentials Pesgo charts, track bars,
' buttons and labels laid out in table panels, plus a public Address string. Dispose frees the
' container only on an explicit dispose, then always hands off to the base UserControl.
Imports DevExpress.XtraCharts

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ShapeCtrl
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Dispose run even if disposing the container throws, so
        ' the control's own handle and resources are still released.
        Try
            ' When disposing is False, managed components are left alone. The container can also
            ' be Nothing when no component was ever added to it, so the check avoids a null call.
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
    ''' WithEvents lets methods with Handles clauses receive these controls' events. Assigning a new
    ''' instance to a field moves those handlers to it.
    ''' </summary>
    Friend WithEvents Prob1 As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents Pego2 As Gigasoft.ProEssentials.Pesgo
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TableLayoutPanel14 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel15 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Prob2t As DevExpress.XtraEditors.TrackBarControl
    Friend WithEvents TableLayoutPanel16 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Prob2 As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents Pego3 As Gigasoft.ProEssentials.Pesgo
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents SimpleButton3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton4 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TableLayoutPanel17 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel18 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Prob3t As DevExpress.XtraEditors.TrackBarControl
    Friend WithEvents TableLayoutPanel19 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Prob3 As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents Pego4 As Gigasoft.ProEssentials.Pesgo
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents SimpleButton6 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton8 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl19 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TableLayoutPanel20 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents SimpleButton9 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl20 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CalcEdit3 As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents OverWarning As System.Windows.Forms.Label

    ''' <summary>
    ''' Public mutable field with no validation; it stays Nothing until a caller assigns it.
    ''' </summary>
    Public Address As String
End Class
