' Solves a one-move matchstick equation typed into seven text boxes and shows the corrected
' equation in seven other controls. Button1_Click copies textbox1 to textbox7 into the shared
' symbols array. Slots 1-2 are the digits of the first operand, slot 3 is the operator, slots 4-5
' are the second operand and slots 6-7 are the result. It first tries adding a stick to one symbol
' while checkeq takes a stick from another, then tries reshaping a single symbol, and check judges
' every candidate. All three routines change symbols in place and undo failed trials, so the array
' holds a new equation only after a success.
Namespace WindowsApplication1
Public Class matches
    Dim symbols As String()
    Public Sub New()
        ' ReDim gives slots 0 to 7, so index 7 is valid for the form's boxes; slot 0 is never
        ' used.
        ReDim symbols(7)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Boxes are scanned left to right and the first candidate that check accepts wins. For
    ''' example, typed 0 6 - 0 3 = 0 9 (6-3=9) fails with box 1 changed from 0 to 8. It then
    ''' succeeds when box 2 becomes 8 and checkeq turns box 7 from 9 to 5, giving 08-03=05.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim solved As Boolean = False
        Dim holder As String
        For i = 1 To 7
            symbols(i) = Me.Controls.Item("textbox" & i).Text

        Next
        ' In the first pass each mapping adds one stick to box i (3 to 9, 5 to 6 or 9, 6 to 8, 9
        ' to 8, - to +, 0 to 8), and checkeq must remove one elsewhere so the stick count is
        ' unchanged.
        For i = 1 To 7

            If symbols(i) = "3" Then
                holder = symbols(i)
                symbols(i) = "9"
                solved = checkeq(i)
                If solved Then
                    Exit For
                Else
                    ' Undoing each trial makes the next one start from the typed equation. On
                    ' success the changed values stay in symbols for display.
                    symbols(i) = holder
                End If
            ElseIf symbols(i) = "5" Then
                ' A 5 gets two trials, and holder is reread after the restore so the 5-to-9 trial
                ' also starts from 5.
                holder = symbols(i)
                symbols(i) = "6"
                solved = checkeq(i)
                If solved Then
                    Exit For
                Else
                    symbols(i) = holder
                End If
                holder = symbols(i)
                symbols(i) = "9"
                solved = checkeq(i)
                If solved Then
                    Exit For
                Else
                    symbols(i) = holder
                End If
            ElseIf symbols(i) = "6" Then
                holder = symbols(i)
                symbols(i) = "8"
                solved = checkeq(i)
                If solved Then
                    Exit For
                Else
                    symbols(i) = holder
                End If
            ElseIf symbols(i) = "9" Then
                holder = symbols(i)
                symbols(i) = "8"
                solved = checkeq(i)
                If solved Then
                    Exit For
                Else
                    symbols(i) = holder
                End If
            ElseIf symbols(i) = "-" Then
                holder = symbols(i)
                symbols(i) = "+"
                solved = checkeq(i)
                If solved Then
                    Exit For
                Else
                    symbols(i) = holder
                End If
            ElseIf symbols(i) = "0" Then
                holder = symbols(i)
                symbols(i) = "8"
                solved = checkeq(i)
                If solved Then
                    Exit For
                Else
                    symbols(i) = holder
                End If
            End If

        Next
        ' Only a successful pass leaves its changes in symbols, so a1 to a7 receive the corrected
        ' equation.
        If solved Then
            For i = 1 To 7
                Me.Controls.Item("a" & i).Text = symbols(i)

            Next
        Else
            ' The second pass moves a stick within one symbol, with no checkeq. It swaps 0, 6 and
            ' 9 among themselves and 3 and 5 with each other.
            For i = 1 To 7
                If symbols(i) = "0" Or symbols(i) = "9" Or symbols(i) = "6" Then
                    holder = symbols(i)
                    symbols(i) = "9"
                    solved = check()
                    If solved Then
                        Exit For
                    Else
                        symbols(i) = holder
                    End If
                    holder = symbols(i)
                    symbols(i) = "6"
                    solved = check()
                    If solved Then
                        Exit For
                    Else
                        symbols(i) = holder
                    End If
                    holder = symbols(i)
                    symbols(i) = "0"
                    solved = check()
                    If solved Then
                        Exit For
                    Else
                        symbols(i) = holder
                    End If
                End If
                ' The block above has restored the box by now, so this test sees the typed symbol;
                ' a box falls into at most one of the two groups.
                If symbols(i) = "5" Or symbols(i) = "3" Then
                    holder = symbols(i)
                    symbols(i) = "3"
                    solved = check()
                    If solved Then
                        Exit For
                    Else
                        symbols(i) = holder
                    End If
                    holder = symbols(i)
                    symbols(i) = "5"
                    solved = check()
                    If solved Then
                        Exit For
                    Else
                        symbols(i) = holder
                    End If
                End If
            Next
            If solved Then
                For i = 1 To 7
                    Me.Controls.Item("a" & i).Text = symbols(i)

                Next
            Else
                ' This is reached when neither pass finds an equation that check accepts; a1 to a7
                ' keep whatever text they had.
                MsgBox("لا يمكن الحل")
            End If

        End If

    End Sub
    ''' <summary>
    ''' Takes a stick from any box except index (9 to 3 or 5, 6 to 5, 8 to 6, 9 or 0, + to -).
    ''' Skipping index stops one box from both giving and taking the stick. On True both changes are
    ''' left in symbols. On False every box it touched is restored.
    ''' </summary>
    Function checkeq(ByVal index As Integer) As Boolean
        Dim solved As Boolean = False
        Dim holder As String
        For i = 1 To 7
            If i <> index And symbols(i) = "9" Then
                holder = symbols(i)
                symbols(i) = "3"
                solved = check()
                If solved Then
                    Return True
                End If
                ' Restoring first means the 9-to-5 trial starts from 9, not from the 3 just tried.
                symbols(i) = holder
                holder = symbols(i)
                symbols(i) = "5"
                solved = check()
                If solved Then
                    Return True
                End If
                symbols(i) = holder

            End If
            If i <> index And symbols(i) = "6" Then
                holder = symbols(i)
                symbols(i) = "5"
                solved = check()
                If solved Then
                    Return True
                End If
                symbols(i) = holder
            End If
            ' An 8 can lose one stick in three ways, to 6, 9 or 0, and each trial starts from 8.
            If i <> index And symbols(i) = "8" Then
                holder = symbols(i)
                symbols(i) = "6"
                solved = check()
                If solved Then
                    Return True
                End If
                symbols(i) = holder
                holder = symbols(i)
                symbols(i) = "9"
                solved = check()
                If solved Then
                    Return True
                End If
                symbols(i) = holder
                holder = symbols(i)
                symbols(i) = "0"
                solved = check()
                If solved Then
                    Return True
                End If
                symbols(i) = holder
            End If
            If i <> index And symbols(i) = "+" Then
                holder = symbols(i)
                symbols(i) = "-"
                solved = check()
                If solved Then
                    Return True
                Else
                    symbols(i) = holder
                End If
            End If
        Next

        ' No donor box produced a valid equation, and every box touched here has been put back.
        Return False
    End Function
    ''' <summary>
    ''' Each operand is read as two concatenated digit boxes through Val. For example, 1,2,-,0,4,0,8
    ''' gives 12 - 4 = 8, so it returns True. Any operator other than + or - returns False.
    ''' </summary>
    Public Function check() As Boolean
        If symbols(3) = "+" Then
            If Val(symbols(1) + symbols(2)) + Val(symbols(4) + symbols(5)) = Val(symbols(6) + symbols(7)) Then
                Return True
            End If
        ElseIf symbols(3) = "-" Then
            If Val(symbols(1) + symbols(2)) - Val(symbols(4) + symbols(5)) = Val(symbols(6) + symbols(7)) Then
                Return True
            End If
        Else
            Return False
        End If
        Return False
    End Function

    ''' <summary>
    ''' Only TextBox1 is handled here. The key is replaced when it is not a digit 0 to 9 or when the
    ''' box already holds two or more characters.
    ''' </summary>
    Private Sub TextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
        If Not (e.KeyChar >= "0" And e.KeyChar <= "9") Or Len(CType(sender, TextBox).Text) > 1 Then
            e.KeyChar = ""
        End If

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        MsgBox("Omar Fadel Sayegh", vbInformation)
    End Sub
End Class
End Namespace
