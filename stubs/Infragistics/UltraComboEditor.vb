''' <summary>
''' Stand-in for the Infragistics combo editor: a Windows Forms combo box whose own
''' suggest-and-append over its list items is switched by AutoCompleteMode.
''' </summary>
Namespace Win.UltraWinEditors
	Public Class UltraComboEditor
		Inherits System.Windows.Forms.ComboBox
		Implements System.ComponentModel.ISupportInitialize

		Private Const WM_KEYDOWN As Integer = &H100
		Private Const WM_KEYUP As Integer = &H101

		Private mAutoCompleteMode As Win.AutoCompleteMode = Win.AutoCompleteMode.None
		Private mKeyUpRaised As Boolean
		Private mSuggesting As Boolean

		''' <summary>
		''' SuggestAppend suggests and appends from the list items; None turns that off.
		''' </summary>
		Public Shadows Property AutoCompleteMode() As Win.AutoCompleteMode
			Get
				Return Me.mAutoCompleteMode
			End Get
			Set(ByVal value As Win.AutoCompleteMode)
				Me.mAutoCompleteMode = value
				If (value = Win.AutoCompleteMode.SuggestAppend) Then
					MyBase.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
					MyBase.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
				Else
					If (Me.mSuggesting) Then
						' Escape closes the open suggestion list, which Mono leaves open otherwise.
						MyBase.WndProc(System.Windows.Forms.Message.Create(Me.Handle, WM_KEYDOWN, New System.IntPtr(System.Windows.Forms.Keys.Escape), System.IntPtr.Zero))
					End If
					MyBase.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
				End If
			End Set
		End Property

		''' <summary>
		''' The number of characters in the editor's text.
		''' </summary>
		Public ReadOnly Property TextLength() As Integer
			Get
				Return Me.Text.Length
			End Get
		End Property

		''' <summary>
		''' While its suggestion list is open, Mono's combo box hands key releases straight to it
		''' without raising KeyUp, so a release that raised none raises it here.
		''' </summary>
		Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
			Me.mKeyUpRaised = False
			MyBase.WndProc(m)
			If ((m.Msg = WM_KEYUP) AndAlso Not Me.mKeyUpRaised) Then
				Me.mSuggesting = True
				Me.OnKeyUp(New System.Windows.Forms.KeyEventArgs(CType(m.WParam.ToInt32(), System.Windows.Forms.Keys) Or System.Windows.Forms.Control.ModifierKeys))
				Me.mSuggesting = False
			End If
		End Sub

		Protected Overrides Sub OnKeyUp(ByVal e As System.Windows.Forms.KeyEventArgs)
			MyBase.OnKeyUp(e)
			Me.mKeyUpRaised = True
		End Sub

		''' <summary>
		''' The designer brackets its settings with these; the stand-in needs nothing done there.
		''' </summary>
		Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
		End Sub

		Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
		End Sub
	End Class
End Namespace
