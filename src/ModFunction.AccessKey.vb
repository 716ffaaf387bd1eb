''' <summary>
''' Reports whether a key press is the Enter key, character code 13.
''' </summary>
Class ModFunction

    Public Shared Function AccessKey(ByVal e As System.Windows.Forms.KeyPressEventArgs) As Boolean
        If e.KeyChar = Chr(13) Then
            Return True
        Else
            Return False
        End If
    End Function
End Class
