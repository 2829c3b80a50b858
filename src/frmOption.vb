Option Strict Off
Option Explicit On
Friend Class frmOption

	' The plot settings the drawing reads (frmEditor.VgpDisplay.vb): each box shows the current value and OK
	' stores them; save_defaults writes them to the settings file at Exit. The colours are OLE
	' colours, kept here in the colour buttons until OK.
	Private Sub frmOption_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Check1.Checked = (draw_study = "y")
		Check2.Checked = (draw_a95 = "y")
		Check6.Checked = (shade95 = "y")
		Check3.Checked = (draw_dpdm = "y")
		Check4.Checked = (draw_connect = "y")
		' The drawing shows symbols whenever draw_symbol is not empty.
		Check5.Checked = (draw_symbol <> "")
		' symbol_select 1 to 4, as the drawing numbers them.
		Combo1.Items.Clear()
		Combo1.Items.Add("White-filled circle")
		Combo1.Items.Add("Filled circle")
		Combo1.Items.Add("Star")
		Combo1.Items.Add("Triangle")
		If symbol_select >= 1 And symbol_select <= 4 Then Combo1.SelectedIndex = symbol_select - 1 Else Combo1.SelectedIndex = 0
		' draw_age: "y" labels the poles with their age, "s" with their index number, else none.
		Option1.Checked = (draw_age = "y")
		Option2.Checked = (draw_age = "s")
		Option3.Checked = (draw_age <> "y" And draw_age <> "s")
		Text1.Text = maxalfa
		Command3.BackColor = ColorTranslator.FromOle(cred)
		Command4.BackColor = ColorTranslator.FromOle(nred)
		Command5.BackColor = ColorTranslator.FromOle(vred)
		Command6.BackColor = ColorTranslator.FromOle(vecred)
	End Sub

	' The four colour buttons: continents, grid, poles, vectors.
	Private Sub Colour_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command3.Click, Command4.Click, Command5.Click, Command6.Click
		ColorDialog1.Color = eventSender.BackColor
		If ColorDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then eventSender.BackColor = ColorDialog1.Color
	End Sub

	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		' Cancel keeps the settings as they were.
		Me.Close()
	End Sub

	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
		If Check1.Checked Then draw_study = "y" Else draw_study = "n"
		If Check2.Checked Then draw_a95 = "y" Else draw_a95 = "n"
		If Check6.Checked Then shade95 = "y" Else shade95 = "n"
		If Check3.Checked Then draw_dpdm = "y" Else draw_dpdm = "n"
		If Check4.Checked Then draw_connect = "y" Else draw_connect = "n"
		If Check5.Checked Then draw_symbol = "y" Else draw_symbol = ""
		symbol_select = Combo1.SelectedIndex + 1
		If Option1.Checked Then
			draw_age = "y"
		ElseIf Option2.Checked Then
			draw_age = "s"
		Else
			draw_age = "n"
		End If
		maxalfa = Val(Text1.Text)
		cred = ColorTranslator.ToOle(Command3.BackColor)
		nred = ColorTranslator.ToOle(Command4.BackColor)
		vred = ColorTranslator.ToOle(Command5.BackColor)
		vecred = ColorTranslator.ToOle(Command6.BackColor)
		Me.Close()
	End Sub
End Class
