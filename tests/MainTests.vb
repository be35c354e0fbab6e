''' <summary>
''' One test for each job of the form Main, run on the form as the program creates it.
''' </summary>
Public Class MainTests

	Private Const WM_KEYUP As Integer = &H101

	<Fact>
	Public Sub ShowingFillsTheEditorWithThePlaceNamesInOrder()
		Using form As New Main()
			form.Show()
			With CType(form.Controls("uceTest"), ComboBox).Items
				Assert.Equal(442, .Count)
				Assert.Equal("Lona-Lases, IT", .Item(0))
				Assert.Equal("Lonzig, DE", .Item(441))
			End With
		End Using
	End Sub

	<Fact>
	Public Sub KeyReleasesSwitchSuggestionsOnFromTwoCharacters()
		Using form As New Main()
			form.Show()
			Dim editor As Infragistics.Win.UltraWinEditors.UltraComboEditor = CType(form.Controls("uceTest"), Infragistics.Win.UltraWinEditors.UltraComboEditor)
			Assert.Equal(Infragistics.Win.AutoCompleteMode.None, editor.AutoCompleteMode)
			TypeAndRelease(editor, "L")
			Assert.Equal(Infragistics.Win.AutoCompleteMode.None, editor.AutoCompleteMode)
			TypeAndRelease(editor, "Lo")
			Assert.Equal(Infragistics.Win.AutoCompleteMode.SuggestAppend, editor.AutoCompleteMode)
			TypeAndRelease(editor, "Lon")
			Assert.Equal(Infragistics.Win.AutoCompleteMode.SuggestAppend, editor.AutoCompleteMode)
			TypeAndRelease(editor, "L")
			Assert.Equal(Infragistics.Win.AutoCompleteMode.None, editor.AutoCompleteMode)
		End Using
	End Sub

	<Fact>
	Public Sub CloseEndsTheApplication()
		Dim form As New Main()
		Dim timedOut As Boolean = False
		AddHandler form.Shown, Sub() CType(form.Controls("btnClose"), Button).PerformClick()
		Using guard As New Timer() With {.Interval = 10000}
			AddHandler guard.Tick, Sub()
				timedOut = True
				form.Close()
			End Sub
			guard.Start()
			Application.Run(form)
		End Using
		Assert.False(timedOut)
		Assert.False(form.Visible)
	End Sub

	''' <summary>
	''' Puts the text in the editor and hands it the window message of the key release that
	''' follows typing it.
	''' </summary>
	Private Shared Sub TypeAndRelease(ByVal editor As Control, ByVal text As String)
		editor.Text = text
		Dim m As Message = Message.Create(editor.Handle, WM_KEYUP, New System.IntPtr(Keys.A), System.IntPtr.Zero)
		GetType(Control).GetMethod("WndProc", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Instance).Invoke(editor, New Object() {m})
	End Sub
End Class
