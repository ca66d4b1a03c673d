' Designer-declared half of a contact form that disposes its component container, declares a grid
' and three buttons with event binding, and holds a list of MLS_Contacts for the rest of the
' partial class.
Imports TorbeVia.Model
Imports TorbeVia.BLL
Imports Infragistics.Win.UltraWinGrid
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmNewContact
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are freed only on explicit disposal, not from the finalizer path.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs regardless, so the form's own resources are released even without components.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses in the partial class bind to this grid's events.
    ''' </summary>
    Friend WithEvents GridObject As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents btnSaveClose As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnClose As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnSave As Infragistics.Win.Misc.UltraButton

#Region "Field"

    ''' <summary>
    ''' Has no initializer, so it stays Nothing until another member of the class assigns it.
    ''' </summary>
    Dim arrOContact As IList(Of MLS_Contacts)

#End Region

End Class
