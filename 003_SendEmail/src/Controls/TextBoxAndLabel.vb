Namespace Controls

    Public Class TextBox
        Inherits System.Windows.Forms.TextBox

        ''' <summary>
        ''' Starting empty means any non-blank text counts as real input until a default is set.
        ''' </summary>
        Private m_DefaultText As String = String.Empty

        Public Sub New()
            MyBase.New()
            Me.Font = My.Settings.Font
            Me.ForeColor = Color.Silver
        End Sub

        Public Property DefaultText() As String
            Get
                Return Me.m_DefaultText
            End Get
            Set(ByVal value As String)
                Me.m_DefaultText = value
                ' Only an empty box gets the default, so typed text is kept; this assignment
                ' raises TextChanged, which keeps the silver colour since the text matches.
                If Me.Text = "" Then
                    Me.Text = value
                End If
            End Set
        End Property

        Private Sub TextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.TextChanged
            ' Trimmed text differing from the default, e.g. "Subject line" against "Subject",
            ' turns it maroon; nothing here turns it back.
            If Me.Text.Trim <> Me.DefaultText.Trim Then
                Me.ForeColor = Color.Maroon
            End If
        End Sub

    End Class

    Public Class Label
        Inherits System.Windows.Forms.Label

        Public Sub New()
            MyBase.New()
            Me.Font = My.Settings.Font
            Me.ForeColor = My.Settings.ForeColor
        End Sub

    End Class

End Namespace
