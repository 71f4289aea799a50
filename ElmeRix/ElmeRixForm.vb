' Designer-side part of a Windows form that builds its controls in the constructor, frees its
' component container on disposal, and declares event-capable fields for its picture boxes and
' labels.
Imports System.ComponentModel
Imports JS.JSException
Imports JS.JSTypes
Imports JS.JSScript
Imports JS.JSMarket

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ElmeRixForm
    Inherits System.Windows.Forms.Form

    Public CurrentIndicatorSelectIndex As Integer = 0 'to remember the index for the previous select of indicator. 

    ''' <summary>
    ''' InitializeComponent has to run first, before any code reads the control fields below.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block runs the base Dispose even if disposing the container throws.
        Try
            ' Owned components are released only on an explicit Dispose, not from finalization.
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
    ''' With WithEvents, handlers bound by Handles clauses follow whatever control is assigned to
    ''' the field.
    ''' </summary>
    Friend WithEvents PictureBox37_MarketState As PictureBox
    Friend WithEvents PictureBox38_MarketAttributes As PictureBox
    Friend WithEvents Label_Structure_ContractDescription As Label
    Friend WithEvents Label_Strategy_ContractDescription As Label
    Friend WithEvents Label_State_ContractDescription As Label
    Friend WithEvents PictureBox_TechnicalOutlook As PictureBox
    Friend WithEvents PictureBox_StructureCommentary As PictureBox
    Friend WithEvents PictureBox_HedgeCommentary As PictureBox
    Friend WithEvents PictureBox_TradeCommentary As PictureBox
End Class
