Namespace IMEComp

    ''' <summary>
    ''' The reading (フリガナ) of what is typed into a text box, handed over while Enabled. With an IME
    ''' the reading is what was typed before conversion; here typed kana is its own reading, so the
    ''' reading is the kana of the box's text (a kanji, which has no known reading, is passed over).
    ''' Leaving the box switches it off until the form enables it again.
    ''' </summary>
    Public Class Furigana
        Private WithEvents Box As TextBox
        Public Property Enabled As Boolean
        Public Event ReadingChanged(ByVal Reading As String)

        Public Sub New(ByVal Target As TextBox)
            Box = Target
        End Sub

        Private Sub Box_TextChanged(sender As Object, e As EventArgs) Handles Box.TextChanged
            If Enabled Then
                RaiseEvent ReadingChanged(String.Concat(Box.Text.Where(Function(c) c = " "c Or c = "　"c Or c = "ー"c Or (c >= "ぁ"c And c <= "ゖ"c) Or (c >= "ァ"c And c <= "ヺ"c) Or (c >= "ｦ"c And c <= "ﾟ"c))))
            End If
        End Sub

        Private Sub Box_Leave(sender As Object, e As EventArgs) Handles Box.Leave
            Enabled = False
        End Sub
    End Class

End Namespace
