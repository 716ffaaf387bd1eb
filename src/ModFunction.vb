''' <summary>
''' Shared key-handling helpers used by forms: two detect Enter from KeyPress or KeyDown events, and
''' IsNumber accepts only ASCII digits.
''' </summary>
Module ModFunction
    ' รับค่า Key ที่กด  =13 คือ Enter
    Public Function AccessKey(ByVal Key As System.Windows.Forms.KeyPressEventArgs) As Boolean
        If Key.KeyChar = ChrW(13) Then
            Return True
        Else
            Return False
        End If
    End Function

    ' KeyDown ของ AccessKey: True เมื่อกด Enter
    Public Function AccessKeyEnt(ByVal Key As System.Windows.Forms.KeyEventArgs) As Boolean
        Return Key.KeyCode = Keys.Enter
    End Function

#Region "Check Number"
    Public Function IsNumber(ByVal KeyChar As Char) As Boolean
        Select Case KeyChar
            ' Other Unicode digits and signs return False.
            Case "0" To "9"
                Return True
            Case Else
                Return False
        End Select
    End Function
#End Region


End Module
