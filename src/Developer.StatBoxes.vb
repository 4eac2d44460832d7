Partial Public Class Developer
    Inherits System.Windows.Forms.Form
#Region "Dev"
    ''' <summary>
    ''' Every box on this form triggers the same recalculation, so each handler ignores sender and e
    ''' and calls tryDevelop with no arguments. tryDevelop never learns which player or which stat
    ''' changed, so anything it needs it must read from the boxes itself.
    ''' </summary>
    Private Sub FGM1_TextChanged(sender As Object, e As EventArgs) Handles FGM1.TextChanged
        ' TextChanged fires on every edit, not only when the user leaves the box. That includes
        ' each keystroke, a paste, and any assignment to Text from code. tryDevelop therefore runs
        ' once per character typed and sees in-between text such as an empty box or a half-typed
        ' number. Code that fills several boxes in a row causes one run per box.
        tryDevelop()
    End Sub
    ''' <summary>
    ''' Each player has twelve handlers in a fixed order: FGM, FGA, FTM, FTA, THREEM, THREEA, REB,
    ''' ASSIST, BLOCK, STEAL, FOUL, PPG. A box on the form with no handler here still accepts input,
    ''' but editing it does not trigger tryDevelop until some other listed box changes.
    ''' </summary>
    Private Sub FGA1_TextChanged(sender As Object, e As EventArgs) Handles FGA1.TextChanged
        ' Typing 12 into an empty FGA1 runs tryDevelop twice, first seeing 1 and then 12, while
        ' pasting 12 runs it once. Either way the last run sees the finished value, so anything
        ' tryDevelop shows is settled only after the final keystroke.
        tryDevelop()
    End Sub
    ''' <summary>
    ''' The name after Handles must be a WithEvents field of this class. A box renamed without
    ''' updating this clause stops the build instead of quietly losing its handler, whereas deleting
    ''' the clause still compiles and just leaves the box silent.
    ''' </summary>
    Private Sub FTM1_TextChanged(sender As Object, e As EventArgs) Handles FTM1.TextChanged
        tryDevelop()
    End Sub
    Private Sub FTA1_TextChanged(sender As Object, e As EventArgs) Handles FTA1.TextChanged
        ' VB attaches a Handles method when its WithEvents field is assigned. Any Text set on FTA1
        ' after that point during form setup already reaches tryDevelop, so tryDevelop can run
        ' before the form has finished loading.
        tryDevelop()
    End Sub
    Private Sub THREEM1_TextChanged(sender As Object, e As EventArgs) Handles THREEM1.TextChanged
        tryDevelop()
    End Sub
    Private Sub THREEA1_TextChanged(sender As Object, e As EventArgs) Handles THREEA1.TextChanged
        ' TextChanged is raised after the new text is in place, so tryDevelop reads the box as it
        ' now stands. Replacing 7 with 9 by deleting first gives two runs, one on an empty box and
        ' one on 9. Selecting 7 and typing 9 gives one run.
        tryDevelop()
    End Sub
    Private Sub REB1_TextChanged(sender As Object, e As EventArgs) Handles REB1.TextChanged
        ' No handler here catches anything, so an exception from tryDevelop leaves through this
        ' TextChanged event. The keystroke that raised it has already changed REB1 and stays in
        ' the box.
        tryDevelop()
    End Sub
    Private Sub ASSIST1_TextChanged(sender As Object, e As EventArgs) Handles ASSIST1.TextChanged
        tryDevelop()
    End Sub
    Private Sub BLOCK1_TextChanged(sender As Object, e As EventArgs) Handles BLOCK1.TextChanged
        ' No handler reads sender or e. Folding several of them into one method whose Handles
        ' clause lists several boxes, such as BLOCK1.TextChanged and STEAL1.TextChanged, gives the
        ' same calls to tryDevelop.
        tryDevelop()
    End Sub
    Private Sub STEAL1_TextChanged(sender As Object, e As EventArgs) Handles STEAL1.TextChanged
        tryDevelop()
    End Sub
    Private Sub FOUL1_TextChanged(sender As Object, e As EventArgs) Handles FOUL1.TextChanged
        ' VB also accepts a handler declared with no parameters for this event. The sender and e
        ' parameters here match the EventHandler signature but play no part in the call.
        tryDevelop()
    End Sub
    ''' <summary>
    ''' PPG closes player one's block. Points per game is entered directly here, not derived from
    ''' the made shots above it, so editing either side triggers the same call and nothing keeps
    ''' them in step.
    ''' </summary>
    Private Sub PPG1_TextChanged(sender As Object, e As EventArgs) Handles PPG1.TextChanged
        ' Entering player one from top to bottom with a two-digit value in each of the twelve
        ' boxes means typing twenty-four characters. That runs tryDevelop twenty-four times, one
        ' per character, before the block is complete.
        tryDevelop()
    End Sub
    ''' <summary>
    ''' The number at the end of each control name is the player slot, one through twelve. It
    ''' matches the block the handler sits in. The Handles clause decides which box triggers the
    ''' call, not the method name. A copied handler that keeps another player's box in its Handles
    ''' clause makes that box call tryDevelop twice and leaves this one silent.
    ''' </summary>
    Private Sub FGM2_TextChanged(sender As Object, e As EventArgs) Handles FGM2.TextChanged
        ' If tryDevelop assigns a new value to Text on any box listed here, that box raises
        ' TextChanged before the assignment returns, and tryDevelop runs again nested inside the
        ' first run.
        tryDevelop()
    End Sub
    Private Sub FGA2_TextChanged(sender As Object, e As EventArgs) Handles FGA2.TextChanged
        ' A box made ReadOnly or disabled blocks typing, but its Handles clause stays attached. An
        ' assignment to Text from code still runs tryDevelop through this handler.
        tryDevelop()
    End Sub
    Private Sub FTM2_TextChanged(sender As Object, e As EventArgs) Handles FTM2.TextChanged
        tryDevelop()
    End Sub
    Private Sub FTA2_TextChanged(sender As Object, e As EventArgs) Handles FTA2.TextChanged
        tryDevelop()
    End Sub
    Private Sub THREEM2_TextChanged(sender As Object, e As EventArgs) Handles THREEM2.TextChanged
        tryDevelop()
    End Sub
    Private Sub THREEA2_TextChanged(sender As Object, e As EventArgs) Handles THREEA2.TextChanged
        tryDevelop()
    End Sub
    Private Sub REB2_TextChanged(sender As Object, e As EventArgs) Handles REB2.TextChanged
        tryDevelop()
    End Sub
    Private Sub ASSIST2_TextChanged(sender As Object, e As EventArgs) Handles ASSIST2.TextChanged
        tryDevelop()
    End Sub
    Private Sub BLOCK2_TextChanged(sender As Object, e As EventArgs) Handles BLOCK2.TextChanged
        tryDevelop()
    End Sub
    Private Sub STEAL2_TextChanged(sender As Object, e As EventArgs) Handles STEAL2.TextChanged
        tryDevelop()
    End Sub
    Private Sub FOUL2_TextChanged(sender As Object, e As EventArgs) Handles FOUL2.TextChanged
        tryDevelop()
    End Sub
    ''' <summary>
    ''' Player two ends here. Clearing every box of this block from code, when each holds a value,
    ''' runs tryDevelop twelve times, and only the last of those runs sees all twelve boxes empty.
    ''' </summary>
    Private Sub PPG2_TextChanged(sender As Object, e As EventArgs) Handles PPG2.TextChanged
        tryDevelop()
    End Sub
    ''' <summary>
    ''' Loading all twelve values for players one to three from code runs tryDevelop thirty-six
    ''' times, once per box, because nothing in these handlers skips a call while a load is under
    ''' way.
    ''' </summary>
    Private Sub FGM3_TextChanged(sender As Object, e As EventArgs) Handles FGM3.TextChanged
        tryDevelop()
    End Sub
    Private Sub FGA3_TextChanged(sender As Object, e As EventArgs) Handles FGA3.TextChanged
        tryDevelop()
    End Sub
    Private Sub FTM3_TextChanged(sender As Object, e As EventArgs) Handles FTM3.TextChanged
        tryDevelop()
    End Sub
    Private Sub FTA3_TextChanged(sender As Object, e As EventArgs) Handles FTA3.TextChanged
        tryDevelop()
    End Sub
    Private Sub THREEM3_TextChanged(sender As Object, e As EventArgs) Handles THREEM3.TextChanged
        tryDevelop()
    End Sub
    Private Sub THREEA3_TextChanged(sender As Object, e As EventArgs) Handles THREEA3.TextChanged
        tryDevelop()
    End Sub
    Private Sub REB3_TextChanged(sender As Object, e As EventArgs) Handles REB3.TextChanged
        tryDevelop()
    End Sub
    Private Sub ASSIST3_TextChanged(sender As Object, e As EventArgs) Handles ASSIST3.TextChanged
        tryDevelop()
    End Sub
    Private Sub BLOCK3_TextChanged(sender As Object, e As EventArgs) Handles BLOCK3.TextChanged
        tryDevelop()
    End Sub
    Private Sub STEAL3_TextChanged(sender As Object, e As EventArgs) Handles STEAL3.TextChanged
        tryDevelop()
    End Sub
    Private Sub FOUL3_TextChanged(sender As Object, e As EventArgs) Handles FOUL3.TextChanged
        tryDevelop()
    End Sub
    ''' <summary>
    ''' The handler cannot tell tryDevelop that PPG3 was the box that changed. If tryDevelop ever
    ''' needs to treat this box differently, it has to compare the current text with a value it
    ''' stored on an earlier run.
    ''' </summary>
    Private Sub PPG3_TextChanged(sender As Object, e As EventArgs) Handles PPG3.TextChanged
        tryDevelop()
    End Sub
    ''' <summary>
    ''' Handles works only with an event of a field declared WithEvents. If FGM4 were created in
    ''' code and held in a plain field, this clause would not compile, and AddHandler would be
    ''' needed to reach tryDevelop.
    ''' </summary>
    Private Sub FGM4_TextChanged(sender As Object, e As EventArgs) Handles FGM4.TextChanged
        tryDevelop()
    End Sub
    Private Sub FGA4_TextChanged(sender As Object, e As EventArgs) Handles FGA4.TextChanged
        tryDevelop()
    End Sub
    Private Sub FTM4_TextChanged(sender As Object, e As EventArgs) Handles FTM4.TextChanged
        tryDevelop()
    End Sub
    Private Sub FTA4_TextChanged(sender As Object, e As EventArgs) Handles FTA4.TextChanged
        tryDevelop()
    End Sub
    Private Sub THREEM4_TextChanged(sender As Object, e As EventArgs) Handles THREEM4.TextChanged
        tryDevelop()
    End Sub
    Private Sub THREEA4_TextChanged(sender As Object, e As EventArgs) Handles THREEA4.TextChanged
        tryDevelop()
    End Sub
    Private Sub REB4_TextChanged(sender As Object, e As EventArgs) Handles REB4.TextChanged
        tryDevelop()
    End Sub
    Private Sub ASSIST4_TextChanged(sender As Object, e As EventArgs) Handles ASSIST4.TextChanged
        tryDevelop()
    End Sub
    Private Sub BLOCK4_TextChanged(sender As Object, e As EventArgs) Handles BLOCK4.TextChanged
        tryDevelop()
    End Sub
    Private Sub STEAL4_TextChanged(sender As Object, e As EventArgs) Handles STEAL4.TextChanged
        tryDevelop()
    End Sub
    Private Sub FOUL4_TextChanged(sender As Object, e As EventArgs) Handles FOUL4.TextChanged
        tryDevelop()
    End Sub
    ''' <summary>
    ''' Typing 21.5 runs tryDevelop four times, seeing 2, 21, 21. and 21.5, so the third run sees
    ''' text that ends in a point.
    ''' </summary>
    Private Sub PPG4_TextChanged(sender As Object, e As EventArgs) Handles PPG4.TextChanged
        tryDevelop()
    End Sub
    ''' <summary>
    ''' Player five's block repeats the same twelve fields in the same order. Keeping every block
    ''' identical makes a gap or a misnumbered Handles clause easy to spot by comparing with a
    ''' neighbour.
    ''' </summary>
    Private Sub FGM5_TextChanged(sender As Object, e As EventArgs) Handles FGM5.TextChanged
        ' Undo in a TextBox rewrites the text too, so Ctrl+Z in FGM5 raises TextChanged and
        ' reaches tryDevelop just as a keystroke does.
        tryDevelop()
    End Sub
    Private Sub FGA5_TextChanged(sender As Object, e As EventArgs) Handles FGA5.TextChanged
        tryDevelop()
    End Sub
    Private Sub FTM5_TextChanged(sender As Object, e As EventArgs) Handles FTM5.TextChanged
        tryDevelop()
    End Sub
    Private Sub FTA5_TextChanged(sender As Object, e As EventArgs) Handles FTA5.TextChanged
        tryDevelop()
    End Sub
    Private Sub THREEM5_TextChanged(sender As Object, e As EventArgs) Handles THREEM5.TextChanged
        tryDevelop()
    End Sub
    Private Sub THREEA5_TextChanged(sender As Object, e As EventArgs) Handles THREEA5.TextChanged
        tryDevelop()
    End Sub
    Private Sub REB5_TextChanged(sender As Object, e As EventArgs) Handles REB5.TextChanged
        tryDevelop()
    End Sub
    Private Sub ASSIST5_TextChanged(sender As Object, e As EventArgs) Handles ASSIST5.TextChanged
        tryDevelop()
    End Sub
    Private Sub BLOCK5_TextChanged(sender As Object, e As EventArgs) Handles BLOCK5.TextChanged
        tryDevelop()
    End Sub
    Private Sub STEAL5_TextChanged(sender As Object, e As EventArgs) Handles STEAL5.TextChanged
        tryDevelop()
    End Sub
    Private Sub FOUL5_TextChanged(sender As Object, e As EventArgs) Handles FOUL5.TextChanged
        tryDevelop()
    End Sub
    Private Sub PPG5_TextChanged(sender As Object, e As EventArgs) Handles PPG5.TextChanged
        tryDevelop()
    End Sub
    ''' <summary>
    ''' Changing 10 to 11 in FGM6 by pressing backspace and then typing 1 gives two runs, seeing 1
    ''' and then 11. The first run sees a value smaller than both the old one and the new one.
    ''' </summary>
    Private Sub FGM6_TextChanged(sender As Object, e As EventArgs) Handles FGM6.TextChanged
        tryDevelop()
    End Sub
    Private Sub FGA6_TextChanged(sender As Object, e As EventArgs) Handles FGA6.TextChanged
        tryDevelop()
    End Sub
    Private Sub FTM6_TextChanged(sender As Object, e As EventArgs) Handles FTM6.TextChanged
        tryDevelop()
    End Sub
    Private Sub FTA6_TextChanged(sender As Object, e As EventArgs) Handles FTA6.TextChanged
        tryDevelop()
    End Sub
    Private Sub THREEM6_TextChanged(sender As Object, e As EventArgs) Handles THREEM6.TextChanged
        tryDevelop()
    End Sub
    Private Sub THREEA6_TextChanged(sender As Object, e As EventArgs) Handles THREEA6.TextChanged
        tryDevelop()
    End Sub
    Private Sub REB6_TextChanged(sender As Object, e As EventArgs) Handles REB6.TextChanged
        tryDevelop()
    End Sub
    Private Sub ASSIST6_TextChanged(sender As Object, e As EventArgs) Handles ASSIST6.TextChanged
        tryDevelop()
    End Sub
    Private Sub BLOCK6_TextChanged(sender As Object, e As EventArgs) Handles BLOCK6.TextChanged
        tryDevelop()
    End Sub
    Private Sub STEAL6_TextChanged(sender As Object, e As EventArgs) Handles STEAL6.TextChanged
        tryDevelop()
    End Sub
    Private Sub FOUL6_TextChanged(sender As Object, e As EventArgs) Handles FOUL6.TextChanged
        tryDevelop()
    End Sub
    ''' <summary>
    ''' Boxes with different numbers never share a handler. Each of the hundred and forty-four
    ''' methods carries the same prefix and number as the single box named in its Handles clause.
    ''' </summary>
    Private Sub PPG6_TextChanged(sender As Object, e As EventArgs) Handles PPG6.TextChanged
        tryDevelop()
    End Sub
    ''' <summary>
    ''' A direct call to tryDevelop from elsewhere goes through the same single entry point as these
    ''' handlers, so no handler adds work that a direct call would skip.
    ''' </summary>
    Private Sub FGM7_TextChanged(sender As Object, e As EventArgs) Handles FGM7.TextChanged
        tryDevelop()
    End Sub
    Private Sub FGA7_TextChanged(sender As Object, e As EventArgs) Handles FGA7.TextChanged
        tryDevelop()
    End Sub
    Private Sub FTM7_TextChanged(sender As Object, e As EventArgs) Handles FTM7.TextChanged
        tryDevelop()
    End Sub
    Private Sub FTA7_TextChanged(sender As Object, e As EventArgs) Handles FTA7.TextChanged
        tryDevelop()
    End Sub
    Private Sub THREEM7_TextChanged(sender As Object, e As EventArgs) Handles THREEM7.TextChanged
        tryDevelop()
    End Sub
    Private Sub THREEA7_TextChanged(sender As Object, e As EventArgs) Handles THREEA7.TextChanged
        tryDevelop()
    End Sub
    Private Sub REB7_TextChanged(sender As Object, e As EventArgs) Handles REB7.TextChanged
        tryDevelop()
    End Sub
    Private Sub ASSIST7_TextChanged(sender As Object, e As EventArgs) Handles ASSIST7.TextChanged
        tryDevelop()
    End Sub
    Private Sub BLOCK7_TextChanged(sender As Object, e As EventArgs) Handles BLOCK7.TextChanged
        tryDevelop()
    End Sub
    Private Sub STEAL7_TextChanged(sender As Object, e As EventArgs) Handles STEAL7.TextChanged
        tryDevelop()
    End Sub
    Private Sub FOUL7_TextChanged(sender As Object, e As EventArgs) Handles FOUL7.TextChanged
        tryDevelop()
    End Sub
    ''' <summary>
    ''' Selecting the whole of PPG7 and pasting a new value replaces it in one edit. tryDevelop then
    ''' runs once and never sees the box empty.
    ''' </summary>
    Private Sub PPG7_TextChanged(sender As Object, e As EventArgs) Handles PPG7.TextChanged
        tryDevelop()
    End Sub
    ''' <summary>
    ''' Handlers run on the UI thread. For as long as tryDevelop takes, typing in any of the hundred
    ''' and forty-four boxes waits, and that cost is paid on every keystroke.
    ''' </summary>
    Private Sub FGM8_TextChanged(sender As Object, e As EventArgs) Handles FGM8.TextChanged
        ' Holding a key down repeats it, and each repeated character is a separate change. A held
        ' key in FGM8 therefore runs tryDevelop once for every character that appears.
        tryDevelop()
    End Sub
    Private Sub FGA8_TextChanged(sender As Object, e As EventArgs) Handles FGA8.TextChanged
        tryDevelop()
    End Sub
    Private Sub FTM8_TextChanged(sender As Object, e As EventArgs) Handles FTM8.TextChanged
        tryDevelop()
    End Sub
    Private Sub FTA8_TextChanged(sender As Object, e As EventArgs) Handles FTA8.TextChanged
        tryDevelop()
    End Sub
    Private Sub THREEM8_TextChanged(sender As Object, e As EventArgs) Handles THREEM8.TextChanged
        tryDevelop()
    End Sub
    Private Sub THREEA8_TextChanged(sender As Object, e As EventArgs) Handles THREEA8.TextChanged
        tryDevelop()
    End Sub
    Private Sub REB8_TextChanged(sender As Object, e As EventArgs) Handles REB8.TextChanged
        tryDevelop()
    End Sub
    Private Sub ASSIST8_TextChanged(sender As Object, e As EventArgs) Handles ASSIST8.TextChanged
        tryDevelop()
    End Sub
    Private Sub BLOCK8_TextChanged(sender As Object, e As EventArgs) Handles BLOCK8.TextChanged
        tryDevelop()
    End Sub
    Private Sub STEAL8_TextChanged(sender As Object, e As EventArgs) Handles STEAL8.TextChanged
        tryDevelop()
    End Sub
    Private Sub FOUL8_TextChanged(sender As Object, e As EventArgs) Handles FOUL8.TextChanged
        tryDevelop()
    End Sub
    ''' <summary>
    ''' Setting Text from code to a value with several characters, such as 105, is one change and
    ''' runs tryDevelop once. Typing the same value runs it three times.
    ''' </summary>
    Private Sub PPG8_TextChanged(sender As Object, e As EventArgs) Handles PPG8.TextChanged
        tryDevelop()
    End Sub
    ''' <summary>
    ''' Within a block the handlers follow the fixed field order, but that is not the order in which
    ''' they fire. Firing order comes only from which box is edited.
    ''' </summary>
    Private Sub FGM9_TextChanged(sender As Object, e As EventArgs) Handles FGM9.TextChanged
        tryDevelop()
    End Sub
    Private Sub FGA9_TextChanged(sender As Object, e As EventArgs) Handles FGA9.TextChanged
        tryDevelop()
    End Sub
    Private Sub FTM9_TextChanged(sender As Object, e As EventArgs) Handles FTM9.TextChanged
        tryDevelop()
    End Sub
    Private Sub FTA9_TextChanged(sender As Object, e As EventArgs) Handles FTA9.TextChanged
        tryDevelop()
    End Sub
    Private Sub THREEM9_TextChanged(sender As Object, e As EventArgs) Handles THREEM9.TextChanged
        tryDevelop()
    End Sub
    Private Sub THREEA9_TextChanged(sender As Object, e As EventArgs) Handles THREEA9.TextChanged
        tryDevelop()
    End Sub
    Private Sub REB9_TextChanged(sender As Object, e As EventArgs) Handles REB9.TextChanged
        tryDevelop()
    End Sub
    Private Sub ASSIST9_TextChanged(sender As Object, e As EventArgs) Handles ASSIST9.TextChanged
        tryDevelop()
    End Sub
    Private Sub BLOCK9_TextChanged(sender As Object, e As EventArgs) Handles BLOCK9.TextChanged
        tryDevelop()
    End Sub
    Private Sub STEAL9_TextChanged(sender As Object, e As EventArgs) Handles STEAL9.TextChanged
        tryDevelop()
    End Sub
    Private Sub FOUL9_TextChanged(sender As Object, e As EventArgs) Handles FOUL9.TextChanged
        tryDevelop()
    End Sub
    Private Sub PPG9_TextChanged(sender As Object, e As EventArgs) Handles PPG9.TextChanged
        tryDevelop()
    End Sub
    ''' <summary>
    ''' Two-digit slots follow the same rule, so FGM10 is player ten's box and not player one's
    ''' followed by a zero. A text search for FGM1 also matches FGM10, FGM11 and FGM12.
    ''' </summary>
    Private Sub FGM10_TextChanged(sender As Object, e As EventArgs) Handles FGM10.TextChanged
        tryDevelop()
    End Sub
    Private Sub FGA10_TextChanged(sender As Object, e As EventArgs) Handles FGA10.TextChanged
        tryDevelop()
    End Sub
    Private Sub FTM10_TextChanged(sender As Object, e As EventArgs) Handles FTM10.TextChanged
        tryDevelop()
    End Sub
    Private Sub FTA10_TextChanged(sender As Object, e As EventArgs) Handles FTA10.TextChanged
        tryDevelop()
    End Sub
    Private Sub THREEM10_TextChanged(sender As Object, e As EventArgs) Handles THREEM10.TextChanged
        tryDevelop()
    End Sub
    Private Sub THREEA10_TextChanged(sender As Object, e As EventArgs) Handles THREEA10.TextChanged
        tryDevelop()
    End Sub
    Private Sub REB10_TextChanged(sender As Object, e As EventArgs) Handles REB10.TextChanged
        tryDevelop()
    End Sub
    Private Sub ASSIST10_TextChanged(sender As Object, e As EventArgs) Handles ASSIST10.TextChanged
        tryDevelop()
    End Sub
    Private Sub BLOCK10_TextChanged(sender As Object, e As EventArgs) Handles BLOCK10.TextChanged
        tryDevelop()
    End Sub
    Private Sub STEAL10_TextChanged(sender As Object, e As EventArgs) Handles STEAL10.TextChanged
        tryDevelop()
    End Sub
    Private Sub FOUL10_TextChanged(sender As Object, e As EventArgs) Handles FOUL10.TextChanged
        tryDevelop()
    End Sub
    ''' <summary>
    ''' Like every block, slot ten handles only TextChanged. Leaving the box, pressing Enter or
    ''' losing focus does not call tryDevelop on its own.
    ''' </summary>
    Private Sub PPG10_TextChanged(sender As Object, e As EventArgs) Handles PPG10.TextChanged
        tryDevelop()
    End Sub
    ''' <summary>
    ''' Calls reach tryDevelop one at a time, each finishing before the next edit is handled. The
    ''' exceptions are when tryDevelop processes pending messages itself or writes to one of these
    ''' boxes.
    ''' </summary>
    Private Sub FGM11_TextChanged(sender As Object, e As EventArgs) Handles FGM11.TextChanged
        tryDevelop()
    End Sub
    Private Sub FGA11_TextChanged(sender As Object, e As EventArgs) Handles FGA11.TextChanged
        tryDevelop()
    End Sub
    Private Sub FTM11_TextChanged(sender As Object, e As EventArgs) Handles FTM11.TextChanged
        tryDevelop()
    End Sub
    Private Sub FTA11_TextChanged(sender As Object, e As EventArgs) Handles FTA11.TextChanged
        tryDevelop()
    End Sub
    Private Sub THREEM11_TextChanged(sender As Object, e As EventArgs) Handles THREEM11.TextChanged
        tryDevelop()
    End Sub
    Private Sub THREEA11_TextChanged(sender As Object, e As EventArgs) Handles THREEA11.TextChanged
        tryDevelop()
    End Sub
    Private Sub REB11_TextChanged(sender As Object, e As EventArgs) Handles REB11.TextChanged
        tryDevelop()
    End Sub
    Private Sub ASSIST11_TextChanged(sender As Object, e As EventArgs) Handles ASSIST11.TextChanged
        tryDevelop()
    End Sub
    Private Sub BLOCK11_TextChanged(sender As Object, e As EventArgs) Handles BLOCK11.TextChanged
        tryDevelop()
    End Sub
    Private Sub STEAL11_TextChanged(sender As Object, e As EventArgs) Handles STEAL11.TextChanged
        tryDevelop()
    End Sub
    Private Sub FOUL11_TextChanged(sender As Object, e As EventArgs) Handles FOUL11.TextChanged
        tryDevelop()
    End Sub
    ''' <summary>
    ''' Clearing all hundred and forty-four boxes from code, when each holds a value, runs
    ''' tryDevelop a hundred and forty-four times. Every run except the last sees a mix of cleared
    ''' and filled boxes.
    ''' </summary>
    Private Sub PPG11_TextChanged(sender As Object, e As EventArgs) Handles PPG11.TextChanged
        tryDevelop()
    End Sub
    ''' <summary>
    ''' Player twelve is the last slot. Another player would need a matching set of twelve boxes on
    ''' the form and twelve more handlers like these before edits to them have any effect.
    ''' </summary>
    Private Sub FGM12_TextChanged(sender As Object, e As EventArgs) Handles FGM12.TextChanged
        tryDevelop()
    End Sub
    Private Sub FGA12_TextChanged(sender As Object, e As EventArgs) Handles FGA12.TextChanged
        tryDevelop()
    End Sub
    Private Sub FTM12_TextChanged(sender As Object, e As EventArgs) Handles FTM12.TextChanged
        tryDevelop()
    End Sub
    Private Sub FTA12_TextChanged(sender As Object, e As EventArgs) Handles FTA12.TextChanged
        tryDevelop()
    End Sub
    Private Sub THREEM12_TextChanged(sender As Object, e As EventArgs) Handles THREEM12.TextChanged
        tryDevelop()
    End Sub
    Private Sub THREEA12_TextChanged(sender As Object, e As EventArgs) Handles THREEA12.TextChanged
        tryDevelop()
    End Sub
    Private Sub REB12_TextChanged(sender As Object, e As EventArgs) Handles REB12.TextChanged
        tryDevelop()
    End Sub
    Private Sub ASSIST12_TextChanged(sender As Object, e As EventArgs) Handles ASSIST12.TextChanged
        tryDevelop()
    End Sub
    Private Sub BLOCK12_TextChanged(sender As Object, e As EventArgs) Handles BLOCK12.TextChanged
        tryDevelop()
    End Sub
    Private Sub STEAL12_TextChanged(sender As Object, e As EventArgs) Handles STEAL12.TextChanged
        tryDevelop()
    End Sub
    Private Sub FOUL12_TextChanged(sender As Object, e As EventArgs) Handles FOUL12.TextChanged
        tryDevelop()
    End Sub
    ''' <summary>
    ''' PPG12 is the last of the hundred and forty-four handlers. With twelve in each block,
    ''' counting the calls per player is a quick check after adding or removing one.
    ''' </summary>
    Private Sub PPG12_TextChanged(sender As Object, e As EventArgs) Handles PPG12.TextChanged
        tryDevelop()
    End Sub
#End Region
End Class
