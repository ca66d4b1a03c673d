''' <summary>
''' What the small entry forms (currency, department, position, ...) share: one text box per
''' field, Save and Close. ShowDialog(fEdit) returns the key that a save stored, or "" when
''' nothing was saved. LoadInfo(ID) fills the form from the row to edit.
''' </summary>
Public Class FrmNewItemBase
    Protected FuncID As Integer = 0
    Protected sID As String = ""
    Private keySelect As String = ""
    Private ReadOnly Fields As New Dictionary(Of String, TextBox)

    ''' <summary>Adds a labelled text box for the field Key.</summary>
    Protected Function AddField(ByVal Caption As String, ByVal Key As String) As TextBox
        Dim lbl As New Label With {.Text = Caption, .AutoSize = True, .Anchor = AnchorStyles.Left}
        Dim txt As New TextBox With {.Name = "txt" & Key, .Width = 300}
        If Key = "s_Note" Then txt.Multiline = True : txt.Height = 60
        tblFields.Controls.Add(lbl)
        tblFields.Controls.Add(txt)
        Fields(Key) = txt
        Return txt
    End Function

    ''' <summary>Adds a labelled check box.</summary>
    Protected Function AddCheck(ByVal Caption As String) As CheckBox
        Dim chk As New CheckBox With {.Text = Caption, .AutoSize = True}
        tblFields.Controls.Add(New Label)
        tblFields.Controls.Add(chk)
        Return chk
    End Function

    ''' <summary>The text of field Key (trimmed); setting it fills the box.</summary>
    Protected Property Fld(ByVal Key As String) As String
        Get
            Return Fields(Key).Text.Trim
        End Get
        Set(ByVal value As String)
            Fields(Key).Text = value
        End Set
    End Property

    ''' <summary>Fills the fields from row ID.</summary>
    Protected Overridable Sub LoadItem(ByVal ID As String)
    End Sub
    ''' <summary>Checks and saves the fields; the key saved, or "" when nothing was saved.</summary>
    Protected Overridable Function SaveItem() As String
        Return ""
    End Function

    Public Sub LoadInfo(ByVal ID As String)
        sID = ID
        LoadItem(ID)
    End Sub

    Public Overloads Function ShowDialog(ByVal fEdit As Boolean) As String
        Me.ShowDialog()
        Return keySelect
    End Function

    Private Sub FrmNewItemBase_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetInfoTitle(Me, Me.Text)
        If FuncID <> 0 Then
            Dim r As Model.MFuncRight = getPermitFunc(m_UIDLogin, FuncID)
            btnSave.Enabled = If(sID = "", r.A, r.U)
        End If
    End Sub

    ''' <summary>Required fields: the name at least.</summary>
    Protected Function Required(ByVal Key As String, ByVal Caption As String) As Boolean
        If Fld(Key) <> "" Then Return True
        ShowMsg("Chưa nhập " & Caption & "!", m_MsgCaption)
        Fields(Key).Focus()
        Return False
    End Function

    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim s As String = SaveItem()
        If s = "" Then Exit Sub
        UpdateEvent(m_UIDLogin, Me.Text & ": " & s, If(sID = "", TypeEvents.Add, TypeEvents.Edit))
        keySelect = s
        Me.Close()
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
