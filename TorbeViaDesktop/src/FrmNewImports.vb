Imports TorbeVia.Ulti
Imports TorbeVia.BLL
Imports TorbeVia.Model

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmNewImports
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose call. On the finalizer path
        ' disposing is False, and other managed objects may already be finalized. components stays
        ' Nothing when no container-owned components were created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on both paths, so the base form always frees its window handle and child controls.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Windows API call that injects a synthetic keystroke into the system input queue. The key
    ''' goes to whichever control has focus when the call runs, not necessarily this form, so focus
    ''' has to be set first. A press needs a second call with the key-up flag in dwFlags; otherwise
    ''' the key stays logically held down.
    ''' </summary>
    Public Declare Sub keybd_event Lib "user32" (ByVal bVk As Byte, ByVal bScan As Byte, ByVal dwFlags As Integer, ByVal dwExtraInfo As Integer)

End Class
