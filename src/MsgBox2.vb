''' <summary>
''' Wraps the Visual Basic MsgBox function so callers get a Windows Forms DialogResult. The MsgBoxA
''' overloads return the answer directly. MsgBox3 shows a box only for the OK and YesNo kinds and
''' stores the answer in the shared DialogResult property, which callers read after the call.
''' </summary>
Public Class MsgBox2
    Public Enum MsgType
        YesNo
        OK
        eBayError
        NetworkError
        ProgramError
        DatabaseError
        APIError
        eBayMessage
    End Enum

    ''' <summary>
    ''' Shared by every caller, and keeps its old value whenever MsgBox3 shows no box.
    ''' </summary>
    Private Shared m_DialogResult As DialogResult
    Public Shared Property DialogResult() As DialogResult
        Get
            Return m_DialogResult
        End Get
        Set(ByVal Value As DialogResult)
            m_DialogResult = Value
        End Set
    End Property

    Public Shared Function MsgBoxA(ByVal Msg As String) As DialogResult
        ' The cast works because MsgBoxResult and DialogResult give each answer the same number,
        ' such as OK = 1 and No = 7.
        Return CType(MsgBox(Msg, MsgBoxStyle.OkOnly), DialogResult)
    End Function

    Public Shared Function MsgBoxA(ByVal Msg As String, ByVal Title As String) As DialogResult
        Return CType(MsgBox(Msg, MsgBoxStyle.Information, Title), DialogResult)
    End Function

    Public Shared Function MsgBoxA(ByVal Msg As String, ByVal Buttons As MessageBoxButtons) As DialogResult
        ' MessageBoxButtons and MsgBoxStyle also number their button sets alike, for example YesNo
        ' = 4, so the cast keeps the chosen buttons.
        Return CType(MsgBox(Msg, CType(Buttons, MsgBoxStyle)), DialogResult)
    End Function
    Public Shared Function MsgBoxA(ByVal Msg As String, ByVal Buttons As MessageBoxButtons, ByVal Title As String) As DialogResult
        Return CType(MsgBox(Msg, CType(Buttons, MsgBoxStyle), Title), DialogResult)
    End Function

    Public Overloads Shared Sub MsgBox3(ByVal Msg As String, ByVal MsgType As MsgType)
    End Sub
    Public Overloads Shared Sub MsgBox3(ByVal Msg As String, ByVal Title As String, ByVal MsgType As MsgType)
    End Sub
    Public Overloads Shared Sub MsgBox3(ByVal Msg As String, ByVal Buttons As MsgBoxStyle, ByVal Title As String, ByVal MsgType As MsgType)

        ' Error kinds reach LogError, whose body is empty, so no box appears. APIError and
        ' eBayMessage match no case at all.
        Select Case MsgType
            Case MsgType.DatabaseError
                LogError(Msg, Buttons, Title)
            Case MsgType.eBayError
                LogError(Msg, Buttons, Title)
            Case MsgType.NetworkError
                LogError(Msg, Buttons, Title)
            Case MsgType.ProgramError
                LogError(Msg, Buttons, Title)
            Case MsgType.OK
                Dim dr As DialogResult
                dr = MsgBox(Msg, Buttons, Title)
                DialogResult = dr
            Case MsgType.YesNo
                Dim dr As DialogResult
                dr = MsgBox(Msg, Buttons, Title)
                DialogResult = dr
        End Select
    End Sub


    Private Shared Sub LogError(ByVal msg As String, ByVal msgtype As MsgType, Optional ByVal title As String = "")

    End Sub

End Class
