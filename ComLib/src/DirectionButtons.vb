' Turns nine check boxes, chk1 through chk9, into a single-choice selector whose chosen number, 1
' to 9, is kept in selectedDirection and read through GetSelectedDirectionButton. Each box's
' CheckedChanged handler does two things. When its box becomes checked, it clears every other
' checked box and records its own number. When its box is cleared, it checks it again, so a click
' can never leave the group with no choice. The shared allowEvent flag is dropped while a handler
' changes other boxes, so the handlers raised by those changes return without acting. Load picks
' box 5 as the starting choice, and EnableButtons switches all nine boxes on or off together
' without touching the selection.
Partial Public Class DirectionButtons

    ''' <summary>
    ''' Runs the designer's InitializeComponent first, so chk1 through chk9 are created before Load,
    ''' EnableButtons or any handler reaches them.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call
    End Sub

    Private cnt As Integer
    ''' <summary>
    ''' Number of the checked box, 1 to 9. It stays 0, the Integer default, until Load or one of the
    ''' handlers sets it.
    ''' </summary>
    Private selectedDirection As Integer
    ''' <summary>
    ''' Returns the stored number instead of scanning the boxes, so it is only as current as the
    ''' last handler run or Load; read before Load, it gives 0.
    ''' </summary>
    Public ReadOnly Property GetSelectedDirectionButton() As Integer
        Get
            Return selectedDirection
        End Get
    End Property

    ''' <summary>
    ''' Applies one Enabled value to all nine boxes. Checked states and selectedDirection are left
    ''' as they are, so a disabled group still reports its last choice.
    ''' </summary>
    Public Sub EnableButtons(ByVal value As Boolean)
        Me.chk1.Enabled = value
        Me.chk2.Enabled = value
        Me.chk3.Enabled = value
        Me.chk4.Enabled = value
        Me.chk5.Enabled = value
        Me.chk6.Enabled = value
        Me.chk7.Enabled = value
        Me.chk8.Enabled = value
        Me.chk9.Enabled = value
    End Sub

    ''' <summary>
    ''' Guard shared by all nine handlers. Setting a box's Checked from code raises that box's
    ''' CheckedChanged at once, and while this flag is False that nested handler skips its work
    ''' instead of clearing boxes or overwriting selectedDirection.
    ''' </summary>
    Private allowEvent As Boolean = True
    ''' <summary>
    ''' Starts the control on box 5. If chk5 was not already checked, the assignment raises
    ''' chk5_CheckedChanged, which clears any other checked box and sets selectedDirection to 5. The
    ''' explicit assignment after it covers the case where chk5 was already checked and no event
    ''' fired.
    ''' </summary>
    Private Sub DirectionButtons_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.chk5.Checked = True
        selectedDirection = 5

    End Sub

    ''' <summary>
    ''' Handles a change on box 1, in the same pattern every handler repeats with its own number.
    ''' Example: box 5 is checked and the user clicks box 1. allowEvent is True, so it goes False,
    ''' and box 1 reads Checked. The test on chk5 clears that box, the nested chk5_CheckedChanged
    ''' finds allowEvent False and does nothing, and selectedDirection becomes 1.
    ''' </summary>
    Private Sub chk1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk1.CheckedChanged

        ' Only a change that did not come from another handler's own assignments gets past this
        ' test.
        If allowEvent Then
            allowEvent = False
            If chk1.CheckState = CheckState.Checked Then
                If chk2.CheckState = CheckState.Checked Then
                    ' Setting Checked to False already moves CheckState to Unchecked, so the
                    ' second assignment finds the state in place and raises no second event.
                    chk2.Checked = False : chk2.CheckState = CheckState.Unchecked
                End If
                If chk3.CheckState = CheckState.Checked Then
                    chk3.Checked = False : chk3.CheckState = CheckState.Unchecked
                End If
                If chk4.CheckState = CheckState.Checked Then
                    chk4.Checked = False : chk4.CheckState = CheckState.Unchecked
                End If
                If chk5.CheckState = CheckState.Checked Then
                    chk5.Checked = False : chk5.CheckState = CheckState.Unchecked
                End If
                If chk6.CheckState = CheckState.Checked Then
                    chk6.Checked = False : chk6.CheckState = CheckState.Unchecked
                End If
                If chk7.CheckState = CheckState.Checked Then
                    chk7.Checked = False : chk7.CheckState = CheckState.Unchecked
                End If
                If chk8.CheckState = CheckState.Checked Then
                    chk8.Checked = False : chk8.CheckState = CheckState.Unchecked
                End If
                If chk9.CheckState = CheckState.Checked Then
                    chk9.Checked = False : chk9.CheckState = CheckState.Unchecked
                End If
                ' Stored only after the others are cleared, so the number matches the one box this
                ' handler leaves checked.
                selectedDirection = 1
            Else
                ' Reached when box 1 stops being checked, as when the user clicks it while it is
                ' already the choice. Checking it again keeps one box selected and leaves
                ' selectedDirection at 1.
                chk1.Checked = True : chk1.CheckState = CheckState.Checked
            End If

        End If
        ' Re-arms the guard so the user's next click is handled in full.
        allowEvent = True

    End Sub

    ''' <summary>
    ''' Box 2's handler: a check clears each of the other eight boxes that is checked and stores 2,
    ''' and an uncheck is undone.
    ''' </summary>
    Private Sub chk2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk2.CheckedChanged


        If allowEvent Then
            allowEvent = False

            If chk2.CheckState = CheckState.Checked Then
                If chk1.CheckState = CheckState.Checked Then
                    chk1.Checked = False : chk1.CheckState = CheckState.Unchecked
                End If
                If chk3.CheckState = CheckState.Checked Then
                    chk3.Checked = False : chk3.CheckState = CheckState.Unchecked
                End If
                If chk4.CheckState = CheckState.Checked Then
                    chk4.Checked = False : chk4.CheckState = CheckState.Unchecked
                End If
                If chk5.CheckState = CheckState.Checked Then
                    chk5.Checked = False : chk5.CheckState = CheckState.Unchecked
                End If
                If chk6.CheckState = CheckState.Checked Then
                    chk6.Checked = False : chk6.CheckState = CheckState.Unchecked
                End If
                If chk7.CheckState = CheckState.Checked Then
                    chk7.Checked = False : chk7.CheckState = CheckState.Unchecked
                End If
                If chk8.CheckState = CheckState.Checked Then
                    chk8.Checked = False : chk8.CheckState = CheckState.Unchecked
                End If
                If chk9.CheckState = CheckState.Checked Then
                    chk9.Checked = False : chk9.CheckState = CheckState.Unchecked
                End If
                selectedDirection = 2
            Else
                ' A click on box 2 while it is the current choice lands here; the box comes back
                ' on and the stored 2 is kept.
                chk2.Checked = True : chk2.CheckState = CheckState.Checked
            End If
        End If
        allowEvent = True

    End Sub
    ''' <summary>
    ''' Box 3's handler. It tests the other boxes in a different order from box 1's, but all eight
    ''' are covered, and the order does not change the result because every checked one among them
    ''' ends unchecked.
    ''' </summary>
    Private Sub chk3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk3.CheckedChanged

        If allowEvent Then
            allowEvent = False
            If chk3.CheckState = CheckState.Checked Then
                If chk2.CheckState = CheckState.Checked Then
                    chk2.Checked = False : chk2.CheckState = CheckState.Unchecked
                End If
                If chk1.CheckState = CheckState.Checked Then
                    chk1.Checked = False : chk1.CheckState = CheckState.Unchecked
                End If
                If chk4.CheckState = CheckState.Checked Then
                    chk4.Checked = False : chk4.CheckState = CheckState.Unchecked
                End If
                If chk5.CheckState = CheckState.Checked Then
                    chk5.Checked = False : chk5.CheckState = CheckState.Unchecked
                End If
                If chk6.CheckState = CheckState.Checked Then
                    chk6.Checked = False : chk6.CheckState = CheckState.Unchecked
                End If
                If chk7.CheckState = CheckState.Checked Then
                    chk7.Checked = False : chk7.CheckState = CheckState.Unchecked
                End If
                If chk8.CheckState = CheckState.Checked Then
                    chk8.Checked = False : chk8.CheckState = CheckState.Unchecked
                End If
                If chk9.CheckState = CheckState.Checked Then
                    chk9.Checked = False : chk9.CheckState = CheckState.Unchecked
                End If
                selectedDirection = 3
            Else
                ' Clicking box 3 when it is already the choice lands here; the box is checked
                ' again and the stored 3 is kept.
                chk3.Checked = True : chk3.CheckState = CheckState.Checked
            End If
        End If
        allowEvent = True
    End Sub
    ''' <summary>
    ''' Box 4's handler: clears the other eight where checked, then stores 4.
    ''' </summary>
    Private Sub chk4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk4.CheckedChanged

        If allowEvent Then
            allowEvent = False
            ' The test is for Checked exactly, so a box left Unchecked or Indeterminate takes the
            ' Else branch and is forced back to Checked.
            If chk4.CheckState = CheckState.Checked Then

                If chk2.CheckState = CheckState.Checked Then
                    chk2.Checked = False : chk2.CheckState = CheckState.Unchecked
                End If
                If chk3.CheckState = CheckState.Checked Then
                    chk3.Checked = False : chk3.CheckState = CheckState.Unchecked
                End If
                If chk1.CheckState = CheckState.Checked Then
                    chk1.Checked = False : chk1.CheckState = CheckState.Unchecked
                End If
                If chk5.CheckState = CheckState.Checked Then
                    chk5.Checked = False : chk5.CheckState = CheckState.Unchecked
                End If
                If chk6.CheckState = CheckState.Checked Then
                    chk6.Checked = False : chk6.CheckState = CheckState.Unchecked
                End If
                If chk7.CheckState = CheckState.Checked Then
                    chk7.Checked = False : chk7.CheckState = CheckState.Unchecked
                End If
                If chk8.CheckState = CheckState.Checked Then
                    chk8.Checked = False : chk8.CheckState = CheckState.Unchecked
                End If
                If chk9.CheckState = CheckState.Checked Then
                    chk9.Checked = False : chk9.CheckState = CheckState.Unchecked
                End If
                ' Example: box 7 was the choice and box 4 is clicked. Box 7 is cleared above and
                ' the value goes from 7 to 4.
                selectedDirection = 4
            Else
                chk4.Checked = True : chk4.CheckState = CheckState.Checked
            End If
        End If
        allowEvent = True
    End Sub
    ''' <summary>
    ''' Box 5's handler, which also does the clearing when Load checks box 5 at start-up.
    ''' </summary>
    Private Sub chk5_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk5.CheckedChanged

        If allowEvent Then
            ' Dropped before any box is changed, so the eight possible nested events raised below
            ' all return early.
            allowEvent = False
            If chk5.CheckState = CheckState.Checked Then

                If chk2.CheckState = CheckState.Checked Then
                    chk2.Checked = False : chk2.CheckState = CheckState.Unchecked
                End If
                If chk3.CheckState = CheckState.Checked Then
                    chk3.Checked = False : chk3.CheckState = CheckState.Unchecked
                End If
                If chk4.CheckState = CheckState.Checked Then
                    chk4.Checked = False : chk4.CheckState = CheckState.Unchecked
                End If
                If chk1.CheckState = CheckState.Checked Then
                    chk1.Checked = False : chk1.CheckState = CheckState.Unchecked
                End If
                If chk6.CheckState = CheckState.Checked Then
                    chk6.Checked = False : chk6.CheckState = CheckState.Unchecked
                End If
                If chk7.CheckState = CheckState.Checked Then
                    chk7.Checked = False : chk7.CheckState = CheckState.Unchecked
                End If
                If chk8.CheckState = CheckState.Checked Then
                    chk8.Checked = False : chk8.CheckState = CheckState.Unchecked
                End If
                If chk9.CheckState = CheckState.Checked Then
                    chk9.Checked = False : chk9.CheckState = CheckState.Unchecked
                End If
                selectedDirection = 5
            Else
                ' Keeps the starting choice in place: if box 5 is clicked off, it comes straight
                ' back on.
                chk5.Checked = True : chk5.CheckState = CheckState.Checked
            End If
        End If
        allowEvent = True
    End Sub
    ''' <summary>
    ''' Box 6's handler: clears every other checked box and stores 6; an uncheck of box 6 is
    ''' reversed.
    ''' </summary>
    Private Sub chk6_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk6.CheckedChanged

        If allowEvent Then
            allowEvent = False
            If chk6.CheckState = CheckState.Checked Then
                If chk2.CheckState = CheckState.Checked Then
                    chk2.Checked = False : chk2.CheckState = CheckState.Unchecked
                End If
                If chk3.CheckState = CheckState.Checked Then
                    chk3.Checked = False : chk3.CheckState = CheckState.Unchecked
                End If
                If chk4.CheckState = CheckState.Checked Then
                    chk4.Checked = False : chk4.CheckState = CheckState.Unchecked
                End If
                If chk5.CheckState = CheckState.Checked Then
                    chk5.Checked = False : chk5.CheckState = CheckState.Unchecked
                End If
                If chk1.CheckState = CheckState.Checked Then
                    chk1.Checked = False : chk1.CheckState = CheckState.Unchecked
                End If
                If chk7.CheckState = CheckState.Checked Then
                    chk7.Checked = False : chk7.CheckState = CheckState.Unchecked
                End If
                If chk8.CheckState = CheckState.Checked Then
                    chk8.Checked = False : chk8.CheckState = CheckState.Unchecked
                End If
                If chk9.CheckState = CheckState.Checked Then
                    chk9.Checked = False : chk9.CheckState = CheckState.Unchecked
                End If
                ' Only this line changes the stored choice for box 6, and it runs after the
                ' clearing, so a read of GetSelectedDirectionButton afterward returns 6.
                selectedDirection = 6
            Else
                chk6.Checked = True : chk6.CheckState = CheckState.Checked
            End If
        End If
        allowEvent = True

    End Sub
    ''' <summary>
    ''' Box 7's handler, the same steps with 7 as its number.
    ''' </summary>
    Private Sub chk7_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk7.CheckedChanged
        If allowEvent Then
            allowEvent = False
            If chk7.CheckState = CheckState.Checked Then
                If chk2.CheckState = CheckState.Checked Then
                    chk2.Checked = False : chk2.CheckState = CheckState.Unchecked
                End If
                If chk3.CheckState = CheckState.Checked Then
                    chk3.Checked = False : chk3.CheckState = CheckState.Unchecked
                End If
                If chk4.CheckState = CheckState.Checked Then
                    chk4.Checked = False : chk4.CheckState = CheckState.Unchecked
                End If
                If chk5.CheckState = CheckState.Checked Then
                    chk5.Checked = False : chk5.CheckState = CheckState.Unchecked
                End If
                If chk6.CheckState = CheckState.Checked Then
                    chk6.Checked = False : chk6.CheckState = CheckState.Unchecked
                End If
                If chk1.CheckState = CheckState.Checked Then
                    chk1.Checked = False : chk1.CheckState = CheckState.Unchecked
                End If
                If chk8.CheckState = CheckState.Checked Then
                    chk8.Checked = False : chk8.CheckState = CheckState.Unchecked
                End If
                If chk9.CheckState = CheckState.Checked Then
                    chk9.Checked = False : chk9.CheckState = CheckState.Unchecked
                End If
                selectedDirection = 7
            Else
                ' Re-checking from code raises chk7_CheckedChanged again, but allowEvent is False
                ' at that point, so the nested call neither clears boxes nor changes
                ' selectedDirection.
                chk7.Checked = True : chk7.CheckState = CheckState.Checked
            End If
        End If
        allowEvent = True

    End Sub
    ''' <summary>
    ''' Box 8's handler: a check clears the other eight and stores 8, and an uncheck is undone.
    ''' </summary>
    Private Sub chk8_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk8.CheckedChanged
        If allowEvent Then
            allowEvent = False
            If chk8.CheckState = CheckState.Checked Then
                If chk2.CheckState = CheckState.Checked Then
                    chk2.Checked = False : chk2.CheckState = CheckState.Unchecked
                End If
                If chk3.CheckState = CheckState.Checked Then
                    chk3.Checked = False : chk3.CheckState = CheckState.Unchecked
                End If
                If chk4.CheckState = CheckState.Checked Then
                    chk4.Checked = False : chk4.CheckState = CheckState.Unchecked
                End If
                If chk5.CheckState = CheckState.Checked Then
                    chk5.Checked = False : chk5.CheckState = CheckState.Unchecked
                End If
                If chk6.CheckState = CheckState.Checked Then
                    chk6.Checked = False : chk6.CheckState = CheckState.Unchecked
                End If
                If chk7.CheckState = CheckState.Checked Then
                    chk7.Checked = False : chk7.CheckState = CheckState.Unchecked
                End If
                If chk1.CheckState = CheckState.Checked Then
                    chk1.Checked = False : chk1.CheckState = CheckState.Unchecked
                End If
                If chk9.CheckState = CheckState.Checked Then
                    chk9.Checked = False : chk9.CheckState = CheckState.Unchecked
                End If
                ' Example: box 2 is the choice and box 8 is clicked. chk2 is cleared above, its
                ' nested handler returns early, and the value becomes 8.
                selectedDirection = 8
            Else
                chk8.Checked = True : chk8.CheckState = CheckState.Checked
            End If
        End If
        allowEvent = True

    End Sub
    ''' <summary>
    ''' Box 9's handler, the last of the set, holding the highest number, 9.
    ''' </summary>
    Private Sub chk9_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk9.CheckedChanged

        If allowEvent Then
            allowEvent = False
            ' A check of box 9 clears each other checked box; any other state sends the handler to
            ' the Else branch, which restores the check.
            If chk9.CheckState = CheckState.Checked Then
                If chk2.CheckState = CheckState.Checked Then
                    chk2.Checked = False : chk2.CheckState = CheckState.Unchecked
                End If
                If chk3.CheckState = CheckState.Checked Then
                    chk3.Checked = False : chk3.CheckState = CheckState.Unchecked
                End If
                If chk4.CheckState = CheckState.Checked Then
                    chk4.Checked = False : chk4.CheckState = CheckState.Unchecked
                End If
                If chk5.CheckState = CheckState.Checked Then
                    chk5.Checked = False : chk5.CheckState = CheckState.Unchecked
                End If
                If chk6.CheckState = CheckState.Checked Then
                    chk6.Checked = False : chk6.CheckState = CheckState.Unchecked
                End If
                If chk7.CheckState = CheckState.Checked Then
                    chk7.Checked = False : chk7.CheckState = CheckState.Unchecked
                End If
                If chk8.CheckState = CheckState.Checked Then
                    chk8.Checked = False : chk8.CheckState = CheckState.Unchecked
                End If
                If chk1.CheckState = CheckState.Checked Then
                    chk1.Checked = False : chk1.CheckState = CheckState.Unchecked
                End If
                ' After this line, the stored value and the single checked box agree on 9.
                selectedDirection = 9
            Else
                chk9.Checked = True : chk9.CheckState = CheckState.Checked
            End If
        End If
        ' Re-arms the guard for the next user click on any of the nine boxes.
        allowEvent = True
    End Sub
End Class
