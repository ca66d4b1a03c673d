''' <summary>
''' The window is built entirely in the designer file.
''' </summary>
Public Class FrmProcess

    ''' <summary>Text shown on the progress bar while the work runs.</summary>
    Public Property Title() As String
        Get
            Return PB.Text
        End Get
        Set(ByVal value As String)
            PB.Text = value
        End Set
    End Property
End Class
