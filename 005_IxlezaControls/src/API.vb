''' <summary>
''' Makes a window draggable by its body: WindowProc passes every message on to the procedure
''' address held in defWindowProc, so that field must hold the window's previous procedure before
''' WindowProc receives messages. Client-area hit tests are then reported as caption hits.
''' </summary>
Module API
    Public Declare Function GetWindowLong Lib "user32" Alias _
        "GetWindowLongA" (ByVal hwnd As Integer, _
        ByVal nIndex As Integer) As Integer

    Public Declare Function SetWindowLong Lib "user32" Alias _
        "SetWindowLongA" (ByVal hwnd As Integer, _
        ByVal nIndex As Integer, _
        ByVal dwNewLong As Integer) As Integer

    Public Declare Function CallWindowProc Lib "user32" Alias _
        "CallWindowProcA" (ByVal lpPrevWndFunc As Integer, _
        ByVal hwnd As Integer, _
        ByVal Msg As Integer, _
        ByVal wParam As Integer, _
        ByVal lParam As Integer) As Integer

    Public Const GWL_WNDPROC As Long = (-4)
    Public Const WM_NCHITTEST As Long = &H84
    Public Const HTCAPTION As Long = 2
    Public Const HTCLIENT As Long = 1
    Public defWindowProc As Long

    Public Function WindowProc(ByVal hwnd As Integer, _
        ByVal Msg As Integer, _
        ByVal wParam As Integer, _
        ByVal lParam As Integer) As Integer

        Dim xPos, yPos As Long
        On Error Resume Next
        ' The saved procedure runs first, so default handling and its hit-test answer come before
        ' any change here.
        WindowProc = CallWindowProc(defWindowProc, _
           hwnd, Msg, wParam, lParam)

        Select Case Msg

            Case WM_NCHITTEST
                xPos = LoWord(lParam)
                yPos = HiWord(lParam)
                ' Only client-area answers become HTCAPTION, so borders and other hit codes keep
                ' their normal behaviour.
                If WindowProc = HTCLIENT Then
                    WindowProc = HTCAPTION
                End If
        End Select
    End Function
        ''' <summary>
        ''' Integer division by 65536 shifts the top 16 bits down, so &amp;H50003 gives 5.
        ''' </summary>
        Public Function HiWord(ByVal dw As Long) As Integer

            If (dw And &H80000000) Then
                HiWord = (dw And &HFFFF0000) \ 65536
            Else
                ' Return the value part of the result. 
                HiWord = dw \ 65536
            End If
        End Function

        ' Return the low 16 bits of a 32-bit value. 
        Public Function LoWord(ByVal dw As Long) As Integer

            If dw And &H8000 Then
                LoWord = &H8000 Or (dw And &H7FFF)
            Else
                ' The mask keeps bits 0 to 15, so &H50003 gives 3.
                LoWord = dw And &HFFFF&
            End If
        End Function
End Module
