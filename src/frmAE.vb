''' <summary>
''' Entry window for one month of daily readings. It has one text box per day, txt1 to txt31, each
''' beside a label lbl1 to lbl31. The day number lives only in the control name. So the Load
''' handler, clearAll and the KeyPress handlers each list all 31 boxes by name, and adding, removing
''' or renaming a box means editing every one of those lists.
''' </summary>
Public Class frmAE
    ''' <summary>
    ''' Decides which day boxes can be typed into. Boxes for days 1 to setMaxDate are enabled and
    ''' left holding whatever text they have. The boxes after that stay disabled and get the text
    ''' "none". Example: setMaxDate = 30 enables txt1 to txt30 and writes "none" only into txt31.
    ''' </summary>
    Private Sub frmAE_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' The "none" markers below are written after this call, so they stay as the literal text
        ' "none" whatever language this call applies.
        SetLang(My.Settings.cLang, "AE")
        ' Every box is disabled first, whatever the designer set, so each Case below only has to
        ' switch on the days it keeps. If setMaxDate is not one of 1 to 31, no Case matches. Then
        ' all 31 boxes stay disabled and none is marked "none", while the Add New button is still
        ' active.
        txt1.Enabled = False
        ' The disable list has to be complete, but its order does not matter. A box left out of it
        ' keeps its designer Enabled value. With a lower setMaxDate it could then be typeable and
        ' still be given "none" by the Case below.
        txt2.Enabled = False
        txt3.Enabled = False
        txt4.Enabled = False
        txt5.Enabled = False
        txt6.Enabled = False
        txt7.Enabled = False
        txt8.Enabled = False
        txt9.Enabled = False
        txt10.Enabled = False
        txt11.Enabled = False
        txt12.Enabled = False
        txt13.Enabled = False
        txt14.Enabled = False
        txt15.Enabled = False
        txt16.Enabled = False
        txt17.Enabled = False
        txt18.Enabled = False
        txt19.Enabled = False
        txt20.Enabled = False
        txt21.Enabled = False
        txt22.Enabled = False
        txt23.Enabled = False
        txt24.Enabled = False
        txt25.Enabled = False
        txt26.Enabled = False
        txt27.Enabled = False
        txt28.Enabled = False
        txt29.Enabled = False
        txt30.Enabled = False
        ' After this line all 31 boxes are disabled, which is the starting state every Case
        ' depends on. No Case ever sets Enabled to False, so the only way a box ends up closed is
        ' by being left out of its Case's Enabled group.
        txt31.Enabled = False
        ' setMaxDate is read only here, once per Load. A later change to it while the form is open
        ' does not re-enable or re-mark any box.
        Select Case (setMaxDate)
            ' Case N enables txt1 to txtN and writes "none" into txt(N+1) to txt31. The enabled
            ' boxes get no text here, so they keep whatever they held, which is empty on a freshly
            ' built form.
            Case 1
                ' Case 1 is the smallest value handled: one Enabled line and thirty "none" lines.
                ' In every Case N the counts are N and 31 minus N. So each Case makes 31
                ' assignments in total, and no box is touched twice.
                txt1.Enabled = True
                ' Setting Text works on a disabled box, so the marker shows greyed out and the
                ' user cannot change it. The text really sits in the box, so anything that later
                ' reads txt2.Text from this form gets "none" until clearAll empties it.
                txt2.Text = "none"
                txt3.Text = "none"
                txt4.Text = "none"
                txt5.Text = "none"
                txt6.Text = "none"
                txt7.Text = "none"
                txt8.Text = "none"
                txt9.Text = "none"
                txt10.Text = "none"
                txt11.Text = "none"
                txt12.Text = "none"
                txt13.Text = "none"
                txt14.Text = "none"
                txt15.Text = "none"
                txt16.Text = "none"
                txt17.Text = "none"
                txt18.Text = "none"
                txt19.Text = "none"
                txt20.Text = "none"
                txt21.Text = "none"
                txt22.Text = "none"
                txt23.Text = "none"
                txt24.Text = "none"
                txt25.Text = "none"
                txt26.Text = "none"
                txt27.Text = "none"
                txt28.Text = "none"
                txt29.Text = "none"
                txt30.Text = "none"
                txt31.Text = "none"
            ' Case 2 trace: txt1 and txt2 are enabled, and txt3 to txt31 are marked, which is 2
            ' plus 29 lines. txt2 is open here but marked "none" in Case 1. So whether txt2 is
            ' typeable or marked turns only on whether setMaxDate is 1.
            Case 2
                txt1.Enabled = True
                txt2.Enabled = True
                txt3.Text = "none"
                txt4.Text = "none"
                txt5.Text = "none"
                txt6.Text = "none"
                txt7.Text = "none"
                txt8.Text = "none"
                txt9.Text = "none"
                txt10.Text = "none"
                txt11.Text = "none"
                txt12.Text = "none"
                txt13.Text = "none"
                txt14.Text = "none"
                txt15.Text = "none"
                txt16.Text = "none"
                txt17.Text = "none"
                txt18.Text = "none"
                txt19.Text = "none"
                txt20.Text = "none"
                txt21.Text = "none"
                txt22.Text = "none"
                txt23.Text = "none"
                txt24.Text = "none"
                txt25.Text = "none"
                txt26.Text = "none"
                txt27.Text = "none"
                txt28.Text = "none"
                txt29.Text = "none"
                txt30.Text = "none"
                txt31.Text = "none"
            ' Case 3: three boxes open and 28 marked. Each Case repeats the whole Enabled list
            ' from txt1 instead of building on the Case before it. Select Case runs only one
            ' branch and has no fall-through between Cases.
            Case 3
                txt1.Enabled = True
                txt2.Enabled = True
                txt3.Enabled = True
                txt4.Text = "none"
                txt5.Text = "none"
                txt6.Text = "none"
                txt7.Text = "none"
                txt8.Text = "none"
                txt9.Text = "none"
                txt10.Text = "none"
                txt11.Text = "none"
                txt12.Text = "none"
                txt13.Text = "none"
                txt14.Text = "none"
                txt15.Text = "none"
                txt16.Text = "none"
                txt17.Text = "none"
                txt18.Text = "none"
                txt19.Text = "none"
                txt20.Text = "none"
                txt21.Text = "none"
                txt22.Text = "none"
                txt23.Text = "none"
                txt24.Text = "none"
                txt25.Text = "none"
                txt26.Text = "none"
                txt27.Text = "none"
                txt28.Text = "none"
                txt29.Text = "none"
                txt30.Text = "none"
                txt31.Text = "none"
            ' Case 4: txt1 to txt4 open and txt5 to txt31 marked, 4 plus 27 lines. Changing which
            ' days this value opens means editing this branch alone, since no Case shares lines
            ' with another.
            Case 4
                txt1.Enabled = True
                txt2.Enabled = True
                txt3.Enabled = True
                txt4.Enabled = True
                txt5.Text = "none"
                txt6.Text = "none"
                txt7.Text = "none"
                txt8.Text = "none"
                txt9.Text = "none"
                txt10.Text = "none"
                txt11.Text = "none"
                txt12.Text = "none"
                txt13.Text = "none"
                txt14.Text = "none"
                txt15.Text = "none"
                txt16.Text = "none"
                txt17.Text = "none"
                txt18.Text = "none"
                txt19.Text = "none"
                txt20.Text = "none"
                txt21.Text = "none"
                txt22.Text = "none"
                txt23.Text = "none"
                txt24.Text = "none"
                txt25.Text = "none"
                txt26.Text = "none"
                txt27.Text = "none"
                txt28.Text = "none"
                txt29.Text = "none"
                txt30.Text = "none"
                txt31.Text = "none"
            ' Case 5: five open and 26 marked. The last open box is txt5 and the first marked one
            ' is txt6. Keeping those two exactly one apart is what keeps every day either open or
            ' marked, never both and never neither.
            Case 5
                txt1.Enabled = True
                txt2.Enabled = True
                txt3.Enabled = True
                txt4.Enabled = True
                txt5.Enabled = True
                txt6.Text = "none"
                txt7.Text = "none"
                txt8.Text = "none"
                txt9.Text = "none"
                txt10.Text = "none"
                txt11.Text = "none"
                txt12.Text = "none"
                txt13.Text = "none"
                txt14.Text = "none"
                txt15.Text = "none"
                txt16.Text = "none"
                txt17.Text = "none"
                txt18.Text = "none"
                txt19.Text = "none"
                txt20.Text = "none"
                txt21.Text = "none"
                txt22.Text = "none"
                txt23.Text = "none"
                txt24.Text = "none"
                txt25.Text = "none"
                txt26.Text = "none"
                txt27.Text = "none"
                txt28.Text = "none"
                txt29.Text = "none"
                txt30.Text = "none"
                txt31.Text = "none"
            ' Case 6: six open and 25 marked. A line moved from the Enabled group into the Text
            ' group would leave that day closed and showing "none", even though setMaxDate covers
            ' it.
            Case 6
                txt1.Enabled = True
                txt2.Enabled = True
                txt3.Enabled = True
                txt4.Enabled = True
                txt5.Enabled = True
                txt6.Enabled = True
                txt7.Text = "none"
                txt8.Text = "none"
                txt9.Text = "none"
                txt10.Text = "none"
                txt11.Text = "none"
                txt12.Text = "none"
                txt13.Text = "none"
                txt14.Text = "none"
                txt15.Text = "none"
                txt16.Text = "none"
                txt17.Text = "none"
                txt18.Text = "none"
                txt19.Text = "none"
                txt20.Text = "none"
                txt21.Text = "none"
                txt22.Text = "none"
                txt23.Text = "none"
                txt24.Text = "none"
                txt25.Text = "none"
                txt26.Text = "none"
                txt27.Text = "none"
                txt28.Text = "none"
                txt29.Text = "none"
                txt30.Text = "none"
                txt31.Text = "none"
            ' Case 7: seven open and 24 marked. txt8 gets "none" here while it is still disabled
            ' from the list above, so its KeyPress handler cannot run for this value.
            Case 7
                txt1.Enabled = True
                txt2.Enabled = True
                txt3.Enabled = True
                txt4.Enabled = True
                txt5.Enabled = True
                txt6.Enabled = True
                txt7.Enabled = True
                txt8.Text = "none"
                txt9.Text = "none"
                txt10.Text = "none"
                txt11.Text = "none"
                txt12.Text = "none"
                txt13.Text = "none"
                txt14.Text = "none"
                txt15.Text = "none"
                txt16.Text = "none"
                txt17.Text = "none"
                txt18.Text = "none"
                txt19.Text = "none"
                txt20.Text = "none"
                txt21.Text = "none"
                txt22.Text = "none"
                txt23.Text = "none"
                txt24.Text = "none"
                txt25.Text = "none"
                txt26.Text = "none"
                txt27.Text = "none"
                txt28.Text = "none"
                txt29.Text = "none"
                txt30.Text = "none"
                txt31.Text = "none"
            ' Case 8: eight open and 23 marked, 31 assignments in all. Only txt9 onward receive
            ' text. txt1 to txt8 keep whatever text they held when Load reached this point.
            Case 8
                txt1.Enabled = True
                txt2.Enabled = True
                txt3.Enabled = True
                txt4.Enabled = True
                txt5.Enabled = True
                txt6.Enabled = True
                txt7.Enabled = True
                txt8.Enabled = True
                txt9.Text = "none"
                txt10.Text = "none"
                txt11.Text = "none"
                txt12.Text = "none"
                txt13.Text = "none"
                txt14.Text = "none"
                txt15.Text = "none"
                txt16.Text = "none"
                txt17.Text = "none"
                txt18.Text = "none"
                txt19.Text = "none"
                txt20.Text = "none"
                txt21.Text = "none"
                txt22.Text = "none"
                txt23.Text = "none"
                txt24.Text = "none"
                txt25.Text = "none"
                txt26.Text = "none"
                txt27.Text = "none"
                txt28.Text = "none"
                txt29.Text = "none"
                txt30.Text = "none"
                txt31.Text = "none"
            ' Case 9: nine open and 22 marked. An Add New clicked right after Load hands over a
            ' form with 22 boxes reading "none" and nine boxes holding only what was typed into
            ' them.
            Case 9
                txt1.Enabled = True
                txt2.Enabled = True
                txt3.Enabled = True
                txt4.Enabled = True
                txt5.Enabled = True
                txt6.Enabled = True
                txt7.Enabled = True
                txt8.Enabled = True
                txt9.Enabled = True
                txt10.Text = "none"
                txt11.Text = "none"
                txt12.Text = "none"
                txt13.Text = "none"
                txt14.Text = "none"
                txt15.Text = "none"
                txt16.Text = "none"
                txt17.Text = "none"
                txt18.Text = "none"
                txt19.Text = "none"
                txt20.Text = "none"
                txt21.Text = "none"
                txt22.Text = "none"
                txt23.Text = "none"
                txt24.Text = "none"
                txt25.Text = "none"
                txt26.Text = "none"
                txt27.Text = "none"
                txt28.Text = "none"
                txt29.Text = "none"
                txt30.Text = "none"
                txt31.Text = "none"
            ' Case 10: ten open and 21 marked. A disabled control cannot take focus, so Tab moves
            ' only among txt1 to txt10 and the form's other enabled controls.
            Case 10
                txt1.Enabled = True
                txt2.Enabled = True
                txt3.Enabled = True
                txt4.Enabled = True
                txt5.Enabled = True
                txt6.Enabled = True
                txt7.Enabled = True
                txt8.Enabled = True
                txt9.Enabled = True
                txt10.Enabled = True
                txt11.Text = "none"
                txt12.Text = "none"
                txt13.Text = "none"
                txt14.Text = "none"
                txt15.Text = "none"
                txt16.Text = "none"
                txt17.Text = "none"
                txt18.Text = "none"
                txt19.Text = "none"
                txt20.Text = "none"
                txt21.Text = "none"
                txt22.Text = "none"
                txt23.Text = "none"
                txt24.Text = "none"
                txt25.Text = "none"
                txt26.Text = "none"
                txt27.Text = "none"
                txt28.Text = "none"
                txt29.Text = "none"
                txt30.Text = "none"
                txt31.Text = "none"
            ' Case 11: eleven open and 20 marked. Nothing after this Select changes Enabled, so
            ' the set chosen here lasts for the life of this form instance. Neither clearAll nor
            ' Add New alters it.
            Case 11
                txt1.Enabled = True
                txt2.Enabled = True
                txt3.Enabled = True
                txt4.Enabled = True
                txt5.Enabled = True
                txt6.Enabled = True
                txt7.Enabled = True
                txt8.Enabled = True
                txt9.Enabled = True
                txt10.Enabled = True
                txt11.Enabled = True
                txt12.Text = "none"
                txt13.Text = "none"
                txt14.Text = "none"
                txt15.Text = "none"
                txt16.Text = "none"
                txt17.Text = "none"
                txt18.Text = "none"
                txt19.Text = "none"
                txt20.Text = "none"
                txt21.Text = "none"
                txt22.Text = "none"
                txt23.Text = "none"
                txt24.Text = "none"
                txt25.Text = "none"
                txt26.Text = "none"
                txt27.Text = "none"
                txt28.Text = "none"
                txt29.Text = "none"
                txt30.Text = "none"
                txt31.Text = "none"
            ' Case 12: twelve open and 19 marked. As in every Case, the opened boxes keep any text
            ' they already had, so text set in txt1 to txt12 before Load reaches this branch
            ' carries into the first save.
            Case 12
                txt1.Enabled = True
                txt2.Enabled = True
                txt3.Enabled = True
                txt4.Enabled = True
                txt5.Enabled = True
                txt6.Enabled = True
                txt7.Enabled = True
                txt8.Enabled = True
                txt9.Enabled = True
                txt10.Enabled = True
                txt11.Enabled = True
                txt12.Enabled = True
                txt13.Text = "none"
                txt14.Text = "none"
                txt15.Text = "none"
                txt16.Text = "none"
                txt17.Text = "none"
                txt18.Text = "none"
                txt19.Text = "none"
                txt20.Text = "none"
                txt21.Text = "none"
                txt22.Text = "none"
                txt23.Text = "none"
                txt24.Text = "none"
                txt25.Text = "none"
                txt26.Text = "none"
                txt27.Text = "none"
                txt28.Text = "none"
                txt29.Text = "none"
                txt30.Text = "none"
                txt31.Text = "none"
            ' Case 13: 13 open and 18 marked. No Case touches the labels, so lbl14 to lbl31 are
            ' left as they were while their boxes are closed.
            Case 13
                txt1.Enabled = True
                txt2.Enabled = True
                txt3.Enabled = True
                txt4.Enabled = True
                txt5.Enabled = True
                txt6.Enabled = True
                txt7.Enabled = True
                txt8.Enabled = True
                txt9.Enabled = True
                txt10.Enabled = True
                txt11.Enabled = True
                txt12.Enabled = True
                txt13.Enabled = True
                txt14.Text = "none"
                txt15.Text = "none"
                txt16.Text = "none"
                txt17.Text = "none"
                txt18.Text = "none"
                txt19.Text = "none"
                txt20.Text = "none"
                txt21.Text = "none"
                txt22.Text = "none"
                txt23.Text = "none"
                txt24.Text = "none"
                txt25.Text = "none"
                txt26.Text = "none"
                txt27.Text = "none"
                txt28.Text = "none"
                txt29.Text = "none"
                txt30.Text = "none"
                txt31.Text = "none"
            ' Case 14: 14 open and 17 marked, and 14 + 17 = 31. This branch, like the others, does
            ' not touch the Add New or Cancel buttons.
            Case 14
                txt1.Enabled = True
                txt2.Enabled = True
                txt3.Enabled = True
                txt4.Enabled = True
                txt5.Enabled = True
                txt6.Enabled = True
                txt7.Enabled = True
                txt8.Enabled = True
                txt9.Enabled = True
                txt10.Enabled = True
                txt11.Enabled = True
                txt12.Enabled = True
                txt13.Enabled = True
                txt14.Enabled = True
                txt15.Text = "none"
                txt16.Text = "none"
                txt17.Text = "none"
                txt18.Text = "none"
                txt19.Text = "none"
                txt20.Text = "none"
                txt21.Text = "none"
                txt22.Text = "none"
                txt23.Text = "none"
                txt24.Text = "none"
                txt25.Text = "none"
                txt26.Text = "none"
                txt27.Text = "none"
                txt28.Text = "none"
                txt29.Text = "none"
                txt30.Text = "none"
                txt31.Text = "none"
            ' Case 15: 15 open and 16 marked. From the next Case on, the Enabled group is the
            ' larger of the two in each branch.
            Case 15
                txt1.Enabled = True
                txt2.Enabled = True
                txt3.Enabled = True
                txt4.Enabled = True
                txt5.Enabled = True
                txt6.Enabled = True
                txt7.Enabled = True
                txt8.Enabled = True
                txt9.Enabled = True
                txt10.Enabled = True
                txt11.Enabled = True
                txt12.Enabled = True
                txt13.Enabled = True
                txt14.Enabled = True
                txt15.Enabled = True
                txt16.Text = "none"
                txt17.Text = "none"
                txt18.Text = "none"
                txt19.Text = "none"
                txt20.Text = "none"
                txt21.Text = "none"
                txt22.Text = "none"
                txt23.Text = "none"
                txt24.Text = "none"
                txt25.Text = "none"
                txt26.Text = "none"
                txt27.Text = "none"
                txt28.Text = "none"
                txt29.Text = "none"
                txt30.Text = "none"
                txt31.Text = "none"
            ' Case 16: 16 open and 15 marked. txt16 becomes typeable from this value up. For every
            ' value from 1 to 15 it is closed and reads "none".
            Case 16
                txt1.Enabled = True
                txt2.Enabled = True
                txt3.Enabled = True
                txt4.Enabled = True
                txt5.Enabled = True
                txt6.Enabled = True
                txt7.Enabled = True
                txt8.Enabled = True
                txt9.Enabled = True
                txt10.Enabled = True
                txt11.Enabled = True
                txt12.Enabled = True
                txt13.Enabled = True
                txt14.Enabled = True
                txt15.Enabled = True
                txt16.Enabled = True
                txt17.Text = "none"
                txt18.Text = "none"
                txt19.Text = "none"
                txt20.Text = "none"
                txt21.Text = "none"
                txt22.Text = "none"
                txt23.Text = "none"
                txt24.Text = "none"
                txt25.Text = "none"
                txt26.Text = "none"
                txt27.Text = "none"
                txt28.Text = "none"
                txt29.Text = "none"
                txt30.Text = "none"
                txt31.Text = "none"
            ' Case 17: 17 open and 14 marked. In every Case the enabled boxes form an unbroken run
            ' starting at txt1. No value opens a later day while closing an earlier one.
            Case 17
                txt1.Enabled = True
                txt2.Enabled = True
                txt3.Enabled = True
                txt4.Enabled = True
                txt5.Enabled = True
                txt6.Enabled = True
                txt7.Enabled = True
                txt8.Enabled = True
                txt9.Enabled = True
                txt10.Enabled = True
                txt11.Enabled = True
                txt12.Enabled = True
                txt13.Enabled = True
                txt14.Enabled = True
                txt15.Enabled = True
                txt16.Enabled = True
                txt17.Enabled = True
                txt18.Text = "none"
                txt19.Text = "none"
                txt20.Text = "none"
                txt21.Text = "none"
                txt22.Text = "none"
                txt23.Text = "none"
                txt24.Text = "none"
                txt25.Text = "none"
                txt26.Text = "none"
                txt27.Text = "none"
                txt28.Text = "none"
                txt29.Text = "none"
                txt30.Text = "none"
                txt31.Text = "none"
            ' Case 18: 18 open and 13 marked. Each box is named exactly once in this branch,
            ' either in the Enabled group or in the Text group, never both.
            Case 18
                txt1.Enabled = True
                txt2.Enabled = True
                txt3.Enabled = True
                txt4.Enabled = True
                txt5.Enabled = True
                txt6.Enabled = True
                txt7.Enabled = True
                txt8.Enabled = True
                txt9.Enabled = True
                txt10.Enabled = True
                txt11.Enabled = True
                txt12.Enabled = True
                txt13.Enabled = True
                txt14.Enabled = True
                txt15.Enabled = True
                txt16.Enabled = True
                txt17.Enabled = True
                txt18.Enabled = True
                txt19.Text = "none"
                txt20.Text = "none"
                txt21.Text = "none"
                txt22.Text = "none"
                txt23.Text = "none"
                txt24.Text = "none"
                txt25.Text = "none"
                txt26.Text = "none"
                txt27.Text = "none"
                txt28.Text = "none"
                txt29.Text = "none"
                txt30.Text = "none"
                txt31.Text = "none"
            ' Case 19: 19 open and 12 marked. Days 20 to 31 read "none" until clearAll runs after
            ' the first Add New. From then on they are empty but still closed.
            Case 19
                txt1.Enabled = True
                txt2.Enabled = True
                txt3.Enabled = True
                txt4.Enabled = True
                txt5.Enabled = True
                txt6.Enabled = True
                txt7.Enabled = True
                txt8.Enabled = True
                txt9.Enabled = True
                txt10.Enabled = True
                txt11.Enabled = True
                txt12.Enabled = True
                txt13.Enabled = True
                txt14.Enabled = True
                txt15.Enabled = True
                txt16.Enabled = True
                txt17.Enabled = True
                txt18.Enabled = True
                txt19.Enabled = True
                txt20.Text = "none"
                txt21.Text = "none"
                txt22.Text = "none"
                txt23.Text = "none"
                txt24.Text = "none"
                txt25.Text = "none"
                txt26.Text = "none"
                txt27.Text = "none"
                txt28.Text = "none"
                txt29.Text = "none"
                txt30.Text = "none"
                txt31.Text = "none"
            ' Case 20: 20 open and 11 marked. txt21 is the first marked box, so its handler does
            ' not run for this value.
            Case 20
                txt1.Enabled = True
                txt2.Enabled = True
                txt3.Enabled = True
                txt4.Enabled = True
                txt5.Enabled = True
                txt6.Enabled = True
                txt7.Enabled = True
                txt8.Enabled = True
                txt9.Enabled = True
                txt10.Enabled = True
                txt11.Enabled = True
                txt12.Enabled = True
                txt13.Enabled = True
                txt14.Enabled = True
                txt15.Enabled = True
                txt16.Enabled = True
                txt17.Enabled = True
                txt18.Enabled = True
                txt19.Enabled = True
                txt20.Enabled = True
                txt21.Text = "none"
                txt22.Text = "none"
                txt23.Text = "none"
                txt24.Text = "none"
                txt25.Text = "none"
                txt26.Text = "none"
                txt27.Text = "none"
                txt28.Text = "none"
                txt29.Text = "none"
                txt30.Text = "none"
                txt31.Text = "none"
            ' Case 21: 21 open and 10 marked. Adding a day beyond txt31 would mean giving this
            ' branch, and every other one, a new line for that box.
            Case 21
                txt1.Enabled = True
                txt2.Enabled = True
                txt3.Enabled = True
                txt4.Enabled = True
                txt5.Enabled = True
                txt6.Enabled = True
                txt7.Enabled = True
                txt8.Enabled = True
                txt9.Enabled = True
                txt10.Enabled = True
                txt11.Enabled = True
                txt12.Enabled = True
                txt13.Enabled = True
                txt14.Enabled = True
                txt15.Enabled = True
                txt16.Enabled = True
                txt17.Enabled = True
                txt18.Enabled = True
                txt19.Enabled = True
                txt20.Enabled = True
                txt21.Enabled = True
                txt22.Text = "none"
                txt23.Text = "none"
                txt24.Text = "none"
                txt25.Text = "none"
                txt26.Text = "none"
                txt27.Text = "none"
                txt28.Text = "none"
                txt29.Text = "none"
                txt30.Text = "none"
                txt31.Text = "none"
            ' Case 22: 22 open and 9 marked. The nine marked boxes are txt23 to txt31.
            Case 22
                txt1.Enabled = True
                txt2.Enabled = True
                txt3.Enabled = True
                txt4.Enabled = True
                txt5.Enabled = True
                txt6.Enabled = True
                txt7.Enabled = True
                txt8.Enabled = True
                txt9.Enabled = True
                txt10.Enabled = True
                txt11.Enabled = True
                txt12.Enabled = True
                txt13.Enabled = True
                txt14.Enabled = True
                txt15.Enabled = True
                txt16.Enabled = True
                txt17.Enabled = True
                txt18.Enabled = True
                txt19.Enabled = True
                txt20.Enabled = True
                txt21.Enabled = True
                txt22.Enabled = True
                txt23.Text = "none"
                txt24.Text = "none"
                txt25.Text = "none"
                txt26.Text = "none"
                txt27.Text = "none"
                txt28.Text = "none"
                txt29.Text = "none"
                txt30.Text = "none"
                txt31.Text = "none"
            ' Case 23: 23 open and 8 marked. As setMaxDate rises by one, exactly one line moves
            ' from the Text group to the Enabled group.
            Case 23
                txt1.Enabled = True
                txt2.Enabled = True
                txt3.Enabled = True
                txt4.Enabled = True
                txt5.Enabled = True
                txt6.Enabled = True
                txt7.Enabled = True
                txt8.Enabled = True
                txt9.Enabled = True
                txt10.Enabled = True
                txt11.Enabled = True
                txt12.Enabled = True
                txt13.Enabled = True
                txt14.Enabled = True
                txt15.Enabled = True
                txt16.Enabled = True
                txt17.Enabled = True
                txt18.Enabled = True
                txt19.Enabled = True
                txt20.Enabled = True
                txt21.Enabled = True
                txt22.Enabled = True
                txt23.Enabled = True
                txt24.Text = "none"
                txt25.Text = "none"
                txt26.Text = "none"
                txt27.Text = "none"
                txt28.Text = "none"
                txt29.Text = "none"
                txt30.Text = "none"
                txt31.Text = "none"
            ' Case 24: 24 open and 7 marked. txt25 to txt31 stay closed and show "none" after
            ' Load.
            Case 24
                txt1.Enabled = True
                txt2.Enabled = True
                txt3.Enabled = True
                txt4.Enabled = True
                txt5.Enabled = True
                txt6.Enabled = True
                txt7.Enabled = True
                txt8.Enabled = True
                txt9.Enabled = True
                txt10.Enabled = True
                txt11.Enabled = True
                txt12.Enabled = True
                txt13.Enabled = True
                txt14.Enabled = True
                txt15.Enabled = True
                txt16.Enabled = True
                txt17.Enabled = True
                txt18.Enabled = True
                txt19.Enabled = True
                txt20.Enabled = True
                txt21.Enabled = True
                txt22.Enabled = True
                txt23.Enabled = True
                txt24.Enabled = True
                txt25.Text = "none"
                txt26.Text = "none"
                txt27.Text = "none"
                txt28.Text = "none"
                txt29.Text = "none"
                txt30.Text = "none"
                txt31.Text = "none"
            ' Case 25: 25 open and 6 marked, giving 25 + 6 = 31 assignments.
            Case 25
                txt1.Enabled = True
                txt2.Enabled = True
                txt3.Enabled = True
                txt4.Enabled = True
                txt5.Enabled = True
                txt6.Enabled = True
                txt7.Enabled = True
                txt8.Enabled = True
                txt9.Enabled = True
                txt10.Enabled = True
                txt11.Enabled = True
                txt12.Enabled = True
                txt13.Enabled = True
                txt14.Enabled = True
                txt15.Enabled = True
                txt16.Enabled = True
                txt17.Enabled = True
                txt18.Enabled = True
                txt19.Enabled = True
                txt20.Enabled = True
                txt21.Enabled = True
                txt22.Enabled = True
                txt23.Enabled = True
                txt24.Enabled = True
                txt25.Enabled = True
                txt26.Text = "none"
                txt27.Text = "none"
                txt28.Text = "none"
                txt29.Text = "none"
                txt30.Text = "none"
                txt31.Text = "none"
            ' Case 26: 26 open and 5 marked. txt27 to txt31 are the five closed days.
            Case 26
                txt1.Enabled = True
                txt2.Enabled = True
                txt3.Enabled = True
                txt4.Enabled = True
                txt5.Enabled = True
                txt6.Enabled = True
                txt7.Enabled = True
                txt8.Enabled = True
                txt9.Enabled = True
                txt10.Enabled = True
                txt11.Enabled = True
                txt12.Enabled = True
                txt13.Enabled = True
                txt14.Enabled = True
                txt15.Enabled = True
                txt16.Enabled = True
                txt17.Enabled = True
                txt18.Enabled = True
                txt19.Enabled = True
                txt20.Enabled = True
                txt21.Enabled = True
                txt22.Enabled = True
                txt23.Enabled = True
                txt24.Enabled = True
                txt25.Enabled = True
                txt26.Enabled = True
                txt27.Text = "none"
                txt28.Text = "none"
                txt29.Text = "none"
                txt30.Text = "none"
                txt31.Text = "none"
            ' Case 27: 27 open and 4 marked. txt28 to txt31 are the four boxes that get "none".
            Case 27
                txt1.Enabled = True
                txt2.Enabled = True
                txt3.Enabled = True
                txt4.Enabled = True
                txt5.Enabled = True
                txt6.Enabled = True
                txt7.Enabled = True
                txt8.Enabled = True
                txt9.Enabled = True
                txt10.Enabled = True
                txt11.Enabled = True
                txt12.Enabled = True
                txt13.Enabled = True
                txt14.Enabled = True
                txt15.Enabled = True
                txt16.Enabled = True
                txt17.Enabled = True
                txt18.Enabled = True
                txt19.Enabled = True
                txt20.Enabled = True
                txt21.Enabled = True
                txt22.Enabled = True
                txt23.Enabled = True
                txt24.Enabled = True
                txt25.Enabled = True
                txt26.Enabled = True
                txt27.Enabled = True
                txt28.Text = "none"
                txt29.Text = "none"
                txt30.Text = "none"
                ' This is the last "none" line of Case 27. The branch ends here and control leaves
                ' the Select, so no later Case runs.
                txt31.Text = "none"
            ' With 28, txt29 to txt31 stay disabled and marked "none". Cases 29, 30 and 31 each
            ' open one more box and mark one fewer.
            Case 28
                txt1.Enabled = True
                txt2.Enabled = True
                txt3.Enabled = True
                txt4.Enabled = True
                txt5.Enabled = True
                txt6.Enabled = True
                txt7.Enabled = True
                txt8.Enabled = True
                txt9.Enabled = True
                txt10.Enabled = True
                txt11.Enabled = True
                txt12.Enabled = True
                txt13.Enabled = True
                txt14.Enabled = True
                txt15.Enabled = True
                txt16.Enabled = True
                txt17.Enabled = True
                txt18.Enabled = True
                txt19.Enabled = True
                txt20.Enabled = True
                txt21.Enabled = True
                txt22.Enabled = True
                txt23.Enabled = True
                txt24.Enabled = True
                txt25.Enabled = True
                txt26.Enabled = True
                txt27.Enabled = True
                txt28.Enabled = True
                ' txt29 to txt31 are already disabled from the list at the top, so these three
                ' lines only set their text.
                txt29.Text = "none"
                txt30.Text = "none"
                txt31.Text = "none"
            ' Case 29: 29 open, with txt30 and txt31 marked, 29 + 2 = 31.
            Case 29
                txt1.Enabled = True
                txt2.Enabled = True
                txt3.Enabled = True
                txt4.Enabled = True
                txt5.Enabled = True
                txt6.Enabled = True
                txt7.Enabled = True
                txt8.Enabled = True
                txt9.Enabled = True
                txt10.Enabled = True
                txt11.Enabled = True
                txt12.Enabled = True
                txt13.Enabled = True
                txt14.Enabled = True
                txt15.Enabled = True
                txt16.Enabled = True
                txt17.Enabled = True
                txt18.Enabled = True
                txt19.Enabled = True
                txt20.Enabled = True
                txt21.Enabled = True
                txt22.Enabled = True
                txt23.Enabled = True
                txt24.Enabled = True
                txt25.Enabled = True
                txt26.Enabled = True
                txt27.Enabled = True
                txt28.Enabled = True
                txt29.Enabled = True
                txt30.Text = "none"
                txt31.Text = "none"
            ' Case 30: 30 open and only txt31 marked.
            Case 30
                txt1.Enabled = True
                txt2.Enabled = True
                txt3.Enabled = True
                txt4.Enabled = True
                txt5.Enabled = True
                txt6.Enabled = True
                txt7.Enabled = True
                txt8.Enabled = True
                txt9.Enabled = True
                txt10.Enabled = True
                txt11.Enabled = True
                txt12.Enabled = True
                txt13.Enabled = True
                txt14.Enabled = True
                txt15.Enabled = True
                txt16.Enabled = True
                txt17.Enabled = True
                txt18.Enabled = True
                txt19.Enabled = True
                txt20.Enabled = True
                txt21.Enabled = True
                txt22.Enabled = True
                txt23.Enabled = True
                txt24.Enabled = True
                txt25.Enabled = True
                txt26.Enabled = True
                txt27.Enabled = True
                txt28.Enabled = True
                txt29.Enabled = True
                txt30.Enabled = True
                ' This is the only "none" line for setMaxDate = 30, so after Load txt31 alone
                ' shows the marker.
                txt31.Text = "none"
            ' With 31 every box is enabled and no box is marked "none".
            Case 31
                ' Case 31 has 31 Enabled lines and no Text line. It is the only branch that writes
                ' no "none", and the only one in which txt31's handler can run.
                txt1.Enabled = True
                txt2.Enabled = True
                txt3.Enabled = True
                txt4.Enabled = True
                txt5.Enabled = True
                txt6.Enabled = True
                txt7.Enabled = True
                txt8.Enabled = True
                txt9.Enabled = True
                txt10.Enabled = True
                txt11.Enabled = True
                txt12.Enabled = True
                txt13.Enabled = True
                txt14.Enabled = True
                txt15.Enabled = True
                txt16.Enabled = True
                txt17.Enabled = True
                txt18.Enabled = True
                txt19.Enabled = True
                txt20.Enabled = True
                txt21.Enabled = True
                txt22.Enabled = True
                txt23.Enabled = True
                txt24.Enabled = True
                txt25.Enabled = True
                txt26.Enabled = True
                txt27.Enabled = True
                txt28.Enabled = True
                txt29.Enabled = True
                txt30.Enabled = True
                ' This is the last line of any branch. Load does nothing after the Select, so
                ' every box is left as this branch set it.
                txt31.Enabled = True
        End Select
    End Sub

    ''' <summary>
    ''' Closes without calling addnewData, so anything typed since the last Add New is not stored.
    ''' Nothing here reverses an earlier Add New click.
    ''' </summary>
    Private Sub btnCancel_Click(sender As System.Object, e As System.EventArgs) Handles btnCancel.Click
        ' Close runs at once, without looking at the boxes or asking to confirm, so a half-typed
        ' entry is dropped with no prompt.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Empties every box, including the disabled ones that Load marked "none". Load is the only
    ''' place that writes "none", so after an Add New the disabled boxes stay empty until the form
    ''' is loaded again. Enabled states are not touched, so the same days stay open for the next
    ''' entry.
    ''' </summary>
    Sub clearAll()
        ' clearAll has no access modifier, which in a VB class makes it Public, so code outside
        ' this form may call it too. Each line assigns an empty string whatever the box's Enabled
        ' state. Setting Text from code works on disabled boxes, which is how the "none" markers
        ' get removed.
        txt1.Text = ""
        txt2.Text = ""
        txt3.Text = ""
        txt4.Text = ""
        txt5.Text = ""
        txt6.Text = ""
        txt7.Text = ""
        txt8.Text = ""
        txt9.Text = ""
        txt10.Text = ""
        txt11.Text = ""
        txt12.Text = ""
        txt13.Text = ""
        txt14.Text = ""
        txt15.Text = ""
        txt16.Text = ""
        txt17.Text = ""
        txt18.Text = ""
        txt19.Text = ""
        txt20.Text = ""
        txt21.Text = ""
        txt22.Text = ""
        txt23.Text = ""
        txt24.Text = ""
        txt25.Text = ""
        txt26.Text = ""
        txt27.Text = ""
        txt28.Text = ""
        txt29.Text = ""
        txt30.Text = ""
        ' Like the Load lists, this one names all 31 boxes. A box added to the form but not to
        ' this list would keep its text after Add New and carry it into the next save.
        txt31.Text = ""
    End Sub


    ''' <summary>
    ''' The order of these three calls matters. addnewData is handed this form, so the boxes must
    ''' still hold the typed values when it runs. clearAll comes last because running it first would
    ''' hand over empty boxes. Form1.reloadall runs after the save so the main window reads data
    ''' that already includes the new entry. If addnewData throws out of the call, neither the
    ''' reload nor the clear happens, and the typed values stay in the boxes.
    ''' </summary>
    Private Sub butNew_Click(sender As System.Object, e As System.EventArgs) Handles butNew.Click
        ' The form object itself is passed, so addnewData sees the boxes as they are at call time.
        ' For the first save after Load, the disabled boxes hold "none". For later saves from the
        ' same open form, they are empty.
        addnewData(Me)
        ' Form1 is named by its type, which in VB resolves to that form's default instance. So the
        ' default instance is the object whose reloadall runs.
        Form1.reloadall()
        ' A second Add New from the same open form starts from these emptied boxes, with no "none"
        ' marker in the disabled days.
        clearAll()
    End Sub

    ''' <summary>
    ''' Setting e.Handled to True stops the character from reaching the box, so the result of
    ''' ValiderTxt is the decision for each key: True rejects it, False lets it through. Disabled
    ''' boxes never raise KeyPress, so only the days opened in Load are checked. Text pasted through
    ''' the box's context menu does not pass through KeyPress, so this check covers typed keys only.
    ''' txt1 is enabled for every setMaxDate from 1 to 31, so this handler is live whenever any day
    ''' is open.
    ''' </summary>
    Private Sub txt1_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txt1.KeyPress
        ' The box is passed by name, not through sender, so this handler always checks txt1. When
        ' copying a handler for a new day, both the Handles clause and this argument must name the
        ' new box, or its keys are judged against another box.
        e.Handled = ValiderTxt(txt1, e)
    End Sub

    ''' <summary>
    ''' Same rule as txt1. txt2 is only enabled when setMaxDate is 2 or more.
    ''' </summary>
    Private Sub txt2_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txt2.KeyPress
        ' Backspace also reaches KeyPress as a character, so ValiderTxt's answer decides whether
        ' Backspace can delete. The Delete key does not raise KeyPress and is never checked here.
        e.Handled = ValiderTxt(txt2, e)
    End Sub

    Private Sub txt3_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txt3.KeyPress
        ' ValiderTxt is given both txt3 and the key event, so its answer may depend on the box as
        ' well as the key. This handler adds no check of its own.
        e.Handled = ValiderTxt(txt3, e)
    End Sub

    Private Sub txt4_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txt4.KeyPress
        ' txt4 is open for setMaxDate 4 and above. Below that it is disabled and shows "none", and
        ' this line is not reached.
        e.Handled = ValiderTxt(txt4, e)
    End Sub

    Private Sub txt5_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txt5.KeyPress
        ' txt5 is open for 27 of the 31 handled values, 5 to 31. Only then can this line run.
        e.Handled = ValiderTxt(txt5, e)
    End Sub

    Private Sub txt6_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txt6.KeyPress
        ' txt6 is open for 26 values, 6 to 31. Its own box, not sender, is what ValiderTxt
        ' receives.
        e.Handled = ValiderTxt(txt6, e)
    End Sub

    Private Sub txt7_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txt7.KeyPress
        ' txt7 is open for 25 values, 7 to 31. The result replaces e.Handled outright, so no
        ' earlier setting of it is kept.
        e.Handled = ValiderTxt(txt7, e)
    End Sub

    Private Sub txt8_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txt8.KeyPress
        ' txt8 is open for 24 values, 8 to 31.
        e.Handled = ValiderTxt(txt8, e)
    End Sub

    Private Sub txt9_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txt9.KeyPress
        ' txt9 is open for 23 values, 9 to 31. A key rejected here leaves txt9's text unchanged.
        e.Handled = ValiderTxt(txt9, e)
    End Sub

    Private Sub txt10_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txt10.KeyPress
        ' txt10 is open for 22 values, 10 to 31.
        e.Handled = ValiderTxt(txt10, e)
    End Sub

    Private Sub txt11_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txt11.KeyPress
        ' txt11 is open for 21 values, 11 to 31. The Handles clause ties this handler to txt11
        ' alone.
        e.Handled = ValiderTxt(txt11, e)
    End Sub

    Private Sub txt12_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txt12.KeyPress
        ' txt12 is open for 20 values, 12 to 31.
        e.Handled = ValiderTxt(txt12, e)
    End Sub

    Private Sub txt13_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txt13.KeyPress
        ' txt13 is open for 19 values, 13 to 31.
        e.Handled = ValiderTxt(txt13, e)
    End Sub

    Private Sub txt14_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txt14.KeyPress
        ' txt14 is open for 18 values, 14 to 31.
        e.Handled = ValiderTxt(txt14, e)
    End Sub

    Private Sub txt15_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txt15.KeyPress
        ' txt15 is open for 17 values, 15 to 31.
        e.Handled = ValiderTxt(txt15, e)
    End Sub

    Private Sub txt16_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txt16.KeyPress
        ' txt16 is open for 16 values, 16 to 31. That is also the first value for which the
        ' enabled boxes outnumber the marked ones.
        e.Handled = ValiderTxt(txt16, e)
    End Sub

    Private Sub txt17_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txt17.KeyPress
        ' txt17 is open for 15 values, 17 to 31.
        e.Handled = ValiderTxt(txt17, e)
    End Sub

    Private Sub txt18_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txt18.KeyPress
        ' txt18 is open for 14 values, 18 to 31.
        e.Handled = ValiderTxt(txt18, e)
    End Sub

    Private Sub txt19_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txt19.KeyPress
        ' txt19 is open for 13 values, 19 to 31.
        e.Handled = ValiderTxt(txt19, e)
    End Sub

    Private Sub txt20_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txt20.KeyPress
        ' txt20 is open for 12 values, 20 to 31.
        e.Handled = ValiderTxt(txt20, e)
    End Sub

    Private Sub txt21_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txt21.KeyPress
        ' txt21 is open for 11 values, 21 to 31.
        e.Handled = ValiderTxt(txt21, e)
    End Sub

    Private Sub txt22_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txt22.KeyPress
        ' txt22 is open for 10 values, 22 to 31.
        e.Handled = ValiderTxt(txt22, e)
    End Sub

    Private Sub txt23_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txt23.KeyPress
        ' txt23 is open for 9 values, 23 to 31.
        e.Handled = ValiderTxt(txt23, e)
    End Sub

    Private Sub txt24_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txt24.KeyPress
        ' txt24 is open for 8 values, 24 to 31.
        e.Handled = ValiderTxt(txt24, e)
    End Sub

    Private Sub txt25_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txt25.KeyPress
        ' txt25 is open for 7 values, 25 to 31.
        e.Handled = ValiderTxt(txt25, e)
    End Sub

    Private Sub txt26_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txt26.KeyPress
        ' txt26 is open for 6 values, 26 to 31. For any lower value it shows "none" and takes no
        ' keys.
        e.Handled = ValiderTxt(txt26, e)
    End Sub

    ''' <summary>
    ''' Same rule as the earlier handlers. txt27 is only enabled when setMaxDate is 27 or more.
    ''' </summary>
    Private Sub txt27_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txt27.KeyPress
        ' That is five of the 31 handled values: 27, 28, 29, 30 and 31.
        e.Handled = ValiderTxt(txt27, e)
    End Sub

    ''' <summary>
    ''' txt28 is only enabled when setMaxDate is 28 or more, so with 27 or fewer this handler never
    ''' runs.
    ''' </summary>
    Private Sub txt28_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txt28.KeyPress
        ' Four values reach this line: 28 to 31.
        e.Handled = ValiderTxt(txt28, e)
    End Sub

    ''' <summary>
    ''' txt29 is only enabled when setMaxDate is 29 or more, so with 28 this handler never runs.
    ''' </summary>
    Private Sub txt29_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txt29.KeyPress
        ' Three values reach this line: 29, 30 and 31.
        e.Handled = ValiderTxt(txt29, e)
    End Sub

    ''' <summary>
    ''' txt30 is only enabled when setMaxDate is 30 or 31.
    ''' </summary>
    Private Sub txt30_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txt30.KeyPress
        ' Two values reach this line. With 30, txt30 is the last open box and txt31 beside it
        ' reads "none".
        e.Handled = ValiderTxt(txt30, e)
    End Sub

    ''' <summary>
    ''' txt31 is only enabled when setMaxDate is 31, so this is the only value for which this
    ''' handler sees a key.
    ''' </summary>
    Private Sub txt31_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txt31.KeyPress
        ' When the key is rejected, txt31's text stays as it was. When it is accepted, the box
        ' inserts the character as usual after this handler returns.
        e.Handled = ValiderTxt(txt31, e)
    End Sub

End Class
