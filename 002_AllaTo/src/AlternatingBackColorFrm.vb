Option Strict Off
Option Explicit On
Partial Public Class AlternatingBackColorFrm
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Shows the current choice in CurrentColorTxt. Unlike the load handler, this has no branch for
	''' an empty name, so callers must set CurrentAlternatingBackColor to a colour name before
	''' calling it. Every sample handler does this.
	''' </summary>
	Private Sub SetColor()
		' The same string drives both the background and the caption. With "LightYellow", the box
		' reads LightYellow on a LightYellow background, so the text always names the colour
		' shown.
		CurrentColorTxt.BackColor = System.Drawing.Color.FromName(CurrentAlternatingBackColor)
		' Color.FromName does not raise an error for a name it does not recognise; it returns a
		' Color that is not a known colour. A misspelt caption is therefore stored and written to
		' the box as text rather than rejected, so the spelling of the sample captions is the only
		' check on the name. The caption comes from the same variable as the background, so the
		' two cannot disagree once this method returns.
		CurrentColorTxt.Text = CurrentAlternatingBackColor
	End Sub
	
	''' <summary>
	''' Load only reads CurrentAlternatingBackColor and never writes it. This handler has no Handles
	''' clause, so it runs only if attached with AddHandler.
	''' </summary>
	Private Sub AlternatingBackColorFrm_Load(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs)
		
		' Len and Trim from Microsoft.VisualBasic treat Nothing as an empty string. An unset value
		' and a value of only spaces therefore both take the White branch instead of reaching
		' Color.FromName.
		If Len(Trim(CurrentAlternatingBackColor)) > 0 Then
			' These two lines repeat the body of SetColor instead of calling it, so any change to
			' how the choice is displayed has to be made here as well. Only the test is trimmed.
			' The untrimmed value goes to Color.FromName, so ' LightYellow' with a leading space
			' passes the test, because its trimmed length is 11, and is handed over with the space
			' still in it.
			CurrentColorTxt.BackColor = System.Drawing.Color.FromName(CurrentAlternatingBackColor)
			' Load runs once for each form instance, before the form is first shown, and the
			' Closed handler disposes that instance. When both are attached, each fresh opening of
			' the window starts its preview from whatever CurrentAlternatingBackColor holds at
			' that moment. That includes a name clicked but never saved during an earlier opening.
			CurrentColorTxt.Text = CurrentAlternatingBackColor
		Else
			' This is display only. CurrentAlternatingBackColor is left as it was, and "No Color
			' Set" is caption text that is never passed to Color.FromName here.
			CurrentColorTxt.BackColor = System.Drawing.Color.White
			' White gives the caption a plain background until a sample is clicked. Nothing in
			' this branch touches the samples, so the first click on any sample replaces both this
			' background and this caption through SetColor.
			CurrentColorTxt.Text = "No Color Set"
		End If
		
	End Sub
	
	''' <summary>
	''' Closing does not undo anything. A click on a sample has already changed
	''' CurrentAlternatingBackColor, so closing without the save button leaves the last clicked name
	''' in place rather than the value the form opened with.
	''' </summary>
	Private Sub AlternatingBackColorFrm_Closed(ByVal sender As Object, ByVal e As EventArgs)
		' After this the form object cannot be shown again, so any code that reopens the window
		' must create a new instance.
		Me.Dispose()
	End Sub
	
	''' <summary>
	''' The handlers for TextBox1 to TextBox20 have no Handles clause, so each one runs only if it
	''' is attached with AddHandler. If one also got a Handles clause while still attached that way,
	''' a single click would run it twice.
	''' </summary>
	Private Sub TextBox1_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs)
		' The sample's own Text is the value taken, so each sample's Text must stay an exact
		' colour name that Color.FromName knows, such as "LightYellow". Editing the caption
		' changes what gets chosen, not just what is shown.
		CurrentAlternatingBackColor = TextBox1.Text
		
		' The assignment must come before this call because SetColor reads
		' CurrentAlternatingBackColor instead of taking a parameter. Suppose the two lines were
		' swapped and 'Gainsboro' was current. Clicking TextBox1 with the caption 'LightYellow'
		' would then paint the preview Gainsboro, and the box would only catch up on the next
		' click.
		SetColor()
	End Sub
	
	''' <summary>
	''' Neither sender nor eventArgs is read in this handler or in any other sample handler. The box
	''' whose caption is taken is fixed by the name written in the body, not by the source of the
	''' event.
	''' </summary>
	Private Sub TextBox2_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs)
		' Because the box is named in the body, attaching this handler to a different sample with
		' AddHandler would still store TextBox2's caption. A new sample therefore needs its own
		' handler whose body names that sample.
		CurrentAlternatingBackColor = TextBox2.Text
		
		' Each click overwrites the shared value, so the last sample clicked wins. Clicking
		' TextBox2 and then TextBox7 leaves TextBox7's caption in CurrentAlternatingBackColor and
		' on the preview, and keeps no record of the earlier choice.
		SetColor()
	End Sub
	
	Private Sub TextBox3_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs)
		' The caption is copied exactly as spelt, with its case and any spaces. Nothing between
		' here and Color.FromName trims or normalises it, unlike the test in the Load handler,
		' which trims only to decide the branch.
		CurrentAlternatingBackColor = TextBox3.Text
		
		' SetColor changes only CurrentColorTxt. The clicked sample keeps its own look, so the
		' preview box is the only place on the form that shows which sample is current.
		SetColor()
	End Sub
	
	Private Sub TextBox4_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs)
		CurrentAlternatingBackColor = TextBox4.Text
		
		' Clicking the sample that is already current stores the same string again and sets the
		' preview to the same colour and caption, so repeated clicks on one sample change nothing
		' visible.
		SetColor()
	End Sub
	
	Private Sub TextBox5_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs)
		CurrentAlternatingBackColor = TextBox5.Text
		
		' If two samples carry the same caption, clicking either one stores the same string.
		' Afterwards nothing can tell which box was clicked, because only the name is kept, not
		' the box.
		SetColor()
	End Sub
	
	Private Sub TextBox6_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs)
		CurrentAlternatingBackColor = TextBox6.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox7_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs)
		CurrentAlternatingBackColor = TextBox7.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox8_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs)
		CurrentAlternatingBackColor = TextBox8.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox9_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs)
		CurrentAlternatingBackColor = TextBox9.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox10_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs)
		CurrentAlternatingBackColor = TextBox10.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox11_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs)
		' No sample handler calls another or depends on another having run first. They can be
		' reordered in this file, or new ones added, without changing what any single click does.
		CurrentAlternatingBackColor = TextBox11.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox12_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs)
		CurrentAlternatingBackColor = TextBox12.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox13_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs)
		CurrentAlternatingBackColor = TextBox13.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox14_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs)
		CurrentAlternatingBackColor = TextBox14.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox15_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs)
		CurrentAlternatingBackColor = TextBox15.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox16_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs)
		CurrentAlternatingBackColor = TextBox16.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox17_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs)
		CurrentAlternatingBackColor = TextBox17.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox18_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs)
		CurrentAlternatingBackColor = TextBox18.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox19_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs)
		CurrentAlternatingBackColor = TextBox19.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox20_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs)
		CurrentAlternatingBackColor = TextBox20.Text
		
		SetColor()
	End Sub
	
	''' <summary>
	''' The handlers for TextBox21 to TextBox80 are attached by Handles, which needs each of these
	''' boxes declared WithEvents. Do not also attach them with AddHandler, or each click would set
	''' the colour twice.
	''' </summary>
	Private Sub TextBox21_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextBox21.Click
		' Handles relies on the WithEvents field, whose setter removes this handler from the old
		' TextBox21 and adds it to the new one. If any code assigns a fresh TextBox to TextBox21,
		' the click hookup follows the new box with no AddHandler call.
		CurrentAlternatingBackColor = TextBox21.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox22_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextBox22.Click
		' A Handles clause may list several events separated by commas. Any box added to this
		' clause would still store TextBox22's caption, because the body picks the text, not the
		' event source.
		CurrentAlternatingBackColor = TextBox22.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox23_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextBox23.Click
		CurrentAlternatingBackColor = TextBox23.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox24_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextBox24.Click
		CurrentAlternatingBackColor = TextBox24.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox25_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextBox25.Click
		CurrentAlternatingBackColor = TextBox25.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox26_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextBox26.Click
		CurrentAlternatingBackColor = TextBox26.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox27_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextBox27.Click
		CurrentAlternatingBackColor = TextBox27.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox28_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextBox28.Click
		CurrentAlternatingBackColor = TextBox28.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox29_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextBox29.Click
		CurrentAlternatingBackColor = TextBox29.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox30_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextBox30.Click
		CurrentAlternatingBackColor = TextBox30.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox31_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextBox31.Click
		CurrentAlternatingBackColor = TextBox31.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox32_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextBox32.Click
		CurrentAlternatingBackColor = TextBox32.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox33_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextBox33.Click
		CurrentAlternatingBackColor = TextBox33.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox34_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextBox34.Click
		CurrentAlternatingBackColor = TextBox34.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox35_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextBox35.Click
		CurrentAlternatingBackColor = TextBox35.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox36_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextBox36.Click
		CurrentAlternatingBackColor = TextBox36.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox37_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextBox37.Click
		CurrentAlternatingBackColor = TextBox37.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox38_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextBox38.Click
		CurrentAlternatingBackColor = TextBox38.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox39_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextBox39.Click
		CurrentAlternatingBackColor = TextBox39.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox40_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextBox40.Click
		' Apart from how they are attached, the handlers in this group perform the same two steps
		' as those without Handles. A click behaves the same whichever group a sample belongs to,
		' as long as its handler is attached exactly once.
		CurrentAlternatingBackColor = TextBox40.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox41_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextBox41.Click
		CurrentAlternatingBackColor = TextBox41.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox42_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextBox42.Click
		CurrentAlternatingBackColor = TextBox42.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox43_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextBox43.Click
		CurrentAlternatingBackColor = TextBox43.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox44_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextBox44.Click
		CurrentAlternatingBackColor = TextBox44.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox45_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextBox45.Click
		CurrentAlternatingBackColor = TextBox45.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox46_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextBox46.Click
		CurrentAlternatingBackColor = TextBox46.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox47_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextBox47.Click
		CurrentAlternatingBackColor = TextBox47.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox48_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextBox48.Click
		CurrentAlternatingBackColor = TextBox48.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox49_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextBox49.Click
		CurrentAlternatingBackColor = TextBox49.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox50_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextBox50.Click
		CurrentAlternatingBackColor = TextBox50.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox51_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextBox51.Click
		CurrentAlternatingBackColor = TextBox51.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox52_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextBox52.Click
		CurrentAlternatingBackColor = TextBox52.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox53_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextBox53.Click
		CurrentAlternatingBackColor = TextBox53.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox54_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextBox54.Click
		CurrentAlternatingBackColor = TextBox54.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox55_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextBox55.Click
		CurrentAlternatingBackColor = TextBox55.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox56_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextBox56.Click
		CurrentAlternatingBackColor = TextBox56.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox57_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextBox57.Click
		' The stored name changes at once, before any save. Any code that reads
		' CurrentAlternatingBackColor while this form is open sees the last clicked caption, not
		' the value that was last saved.
		CurrentAlternatingBackColor = TextBox57.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox58_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextBox58.Click
		CurrentAlternatingBackColor = TextBox58.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox59_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextBox59.Click
		CurrentAlternatingBackColor = TextBox59.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox60_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextBox60.Click
		CurrentAlternatingBackColor = TextBox60.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox61_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextBox61.Click
		CurrentAlternatingBackColor = TextBox61.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox62_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextBox62.Click
		CurrentAlternatingBackColor = TextBox62.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox63_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextBox63.Click
		CurrentAlternatingBackColor = TextBox63.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox64_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextBox64.Click
		CurrentAlternatingBackColor = TextBox64.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox65_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextBox65.Click
		CurrentAlternatingBackColor = TextBox65.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox66_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextBox66.Click
		CurrentAlternatingBackColor = TextBox66.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox67_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextBox67.Click
		CurrentAlternatingBackColor = TextBox67.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox68_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextBox68.Click
		CurrentAlternatingBackColor = TextBox68.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox69_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextBox69.Click
		CurrentAlternatingBackColor = TextBox69.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox70_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextBox70.Click
		CurrentAlternatingBackColor = TextBox70.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox71_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextBox71.Click
		CurrentAlternatingBackColor = TextBox71.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox72_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextBox72.Click
		CurrentAlternatingBackColor = TextBox72.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox73_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextBox73.Click
		CurrentAlternatingBackColor = TextBox73.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox74_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextBox74.Click
		CurrentAlternatingBackColor = TextBox74.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox75_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextBox75.Click
		CurrentAlternatingBackColor = TextBox75.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox76_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextBox76.Click
		CurrentAlternatingBackColor = TextBox76.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox77_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextBox77.Click
		CurrentAlternatingBackColor = TextBox77.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox78_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextBox78.Click
		CurrentAlternatingBackColor = TextBox78.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox79_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextBox79.Click
		CurrentAlternatingBackColor = TextBox79.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox80_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextBox80.Click
		CurrentAlternatingBackColor = TextBox80.Text
		
		SetColor()
	End Sub
	
	''' <summary>
	''' From TextBox81 onward the handlers again lack a Handles clause and run only if attached with
	''' AddHandler, the same as TextBox1 to TextBox20.
	''' </summary>
	Private Sub TextBox81_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs)
		' This body has no condition of its own. If a sample in this range does not update the
		' preview when clicked, its handler has not been attached with AddHandler.
		CurrentAlternatingBackColor = TextBox81.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox82_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs)
		CurrentAlternatingBackColor = TextBox82.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox83_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs)
		CurrentAlternatingBackColor = TextBox83.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox84_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs)
		CurrentAlternatingBackColor = TextBox84.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox85_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs)
		CurrentAlternatingBackColor = TextBox85.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox86_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs)
		CurrentAlternatingBackColor = TextBox86.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox87_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs)
		CurrentAlternatingBackColor = TextBox87.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox88_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs)
		CurrentAlternatingBackColor = TextBox88.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox89_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs)
		CurrentAlternatingBackColor = TextBox89.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox90_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs)
		CurrentAlternatingBackColor = TextBox90.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox91_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs)
		CurrentAlternatingBackColor = TextBox91.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox92_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs)
		CurrentAlternatingBackColor = TextBox92.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox93_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs)
		CurrentAlternatingBackColor = TextBox93.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox94_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs)
		CurrentAlternatingBackColor = TextBox94.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox95_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs)
		CurrentAlternatingBackColor = TextBox95.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox96_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs)
		CurrentAlternatingBackColor = TextBox96.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox97_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs)
		CurrentAlternatingBackColor = TextBox97.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox98_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs)
		CurrentAlternatingBackColor = TextBox98.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox99_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs)
		CurrentAlternatingBackColor = TextBox99.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox100_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs)
		' The hundredth sample follows the same pattern as the rest: its caption, not its position
		' or number, decides the colour chosen. Reordering or renumbering the boxes on the form
		' changes nothing as long as each handler still names its own box.
		CurrentAlternatingBackColor = TextBox100.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox101_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs)
		CurrentAlternatingBackColor = TextBox101.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox102_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs)
		CurrentAlternatingBackColor = TextBox102.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox103_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs)
		CurrentAlternatingBackColor = TextBox103.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox104_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs)
		CurrentAlternatingBackColor = TextBox104.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox105_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs)
		CurrentAlternatingBackColor = TextBox105.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox106_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs)
		CurrentAlternatingBackColor = TextBox106.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox107_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs)
		CurrentAlternatingBackColor = TextBox107.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox108_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs)
		CurrentAlternatingBackColor = TextBox108.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox109_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs)
		CurrentAlternatingBackColor = TextBox109.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox110_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs)
		CurrentAlternatingBackColor = TextBox110.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox111_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs)
		CurrentAlternatingBackColor = TextBox111.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox112_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs)
		CurrentAlternatingBackColor = TextBox112.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox113_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs)
		CurrentAlternatingBackColor = TextBox113.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox114_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs)
		CurrentAlternatingBackColor = TextBox114.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox115_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs)
		CurrentAlternatingBackColor = TextBox115.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox116_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs)
		CurrentAlternatingBackColor = TextBox116.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox117_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs)
		CurrentAlternatingBackColor = TextBox117.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox118_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs)
		CurrentAlternatingBackColor = TextBox118.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox119_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs)
		CurrentAlternatingBackColor = TextBox119.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox120_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs)
		CurrentAlternatingBackColor = TextBox120.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox121_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs)
		CurrentAlternatingBackColor = TextBox121.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox122_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs)
		CurrentAlternatingBackColor = TextBox122.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox123_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs)
		CurrentAlternatingBackColor = TextBox123.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox124_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs)
		CurrentAlternatingBackColor = TextBox124.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox125_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs)
		CurrentAlternatingBackColor = TextBox125.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox126_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs)
		CurrentAlternatingBackColor = TextBox126.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox127_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs)
		CurrentAlternatingBackColor = TextBox127.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox128_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs)
		CurrentAlternatingBackColor = TextBox128.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox129_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs)
		CurrentAlternatingBackColor = TextBox129.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox130_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs)
		CurrentAlternatingBackColor = TextBox130.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox131_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs)
		CurrentAlternatingBackColor = TextBox131.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox132_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs)
		CurrentAlternatingBackColor = TextBox132.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox133_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs)
		CurrentAlternatingBackColor = TextBox133.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox134_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs)
		CurrentAlternatingBackColor = TextBox134.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox135_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs)
		CurrentAlternatingBackColor = TextBox135.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox136_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs)
		CurrentAlternatingBackColor = TextBox136.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox137_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs)
		CurrentAlternatingBackColor = TextBox137.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox138_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs)
		CurrentAlternatingBackColor = TextBox138.Text
		
		SetColor()
	End Sub
	
	Private Sub TextBox139_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs)
		CurrentAlternatingBackColor = TextBox139.Text
		
		' TextBox139 is the last sample handler. Every sample handler from TextBox1 to TextBox139
		' runs the same two steps. A change to what a click does therefore belongs in SetColor,
		' where it reaches all of them at once, rather than in each handler.
		SetColor()
	End Sub
	
	''' <summary>
	''' This is the only handler on the form that calls SaveSetup. The sample handlers change
	''' CurrentAlternatingBackColor without saving, so several samples can be tried before one is
	''' kept. This handler has no Handles clause and must be attached with AddHandler.
	''' </summary>
	Private Sub SetCurrentColorCmd_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs)
		' Nothing in this handler catches errors. An exception from the constructor or from
		' SaveSetup leaves the handler and propagates to whatever raised the click. The form stays
		' open after a save, so further samples can be tried and saved again.
		Dim cs As VIC.ConnectionStrings
		
		' A new VIC.ConnectionStrings is made for each click and not kept once the handler ends.
		cs = New VIC.ConnectionStrings
		' SaveSetup takes no arguments, so nothing from this form is handed to it directly.
		cs.SaveSetup()
	End Sub
	
    ''' <summary>
    ''' hlpevent is not read, so F1 opens the same fixed page whichever control has focus. Like Load
    ''' and Closed, this handler has no Handles clause and runs only if attached with AddHandler.
    ''' </summary>
    Private Sub AlternatingBackColorFrm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs)
		
		' The help page is a fixed string literal, so pointing F1 at another page means editing
		' this argument. The handler does not change hlpevent.Handled. The only argument gotoweb
		' receives is this address, so nothing about the focused control or the current colour
		' reaches it.
		gotoweb("http://www.help.example/HtmlHelpFiles/Set-Software-Alternating-Color.htm")
		
		
	End Sub
End Class
