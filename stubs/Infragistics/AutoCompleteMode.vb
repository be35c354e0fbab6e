''' <summary>
''' Stand-in for the Infragistics control library: the suggestion modes that the form uses.
''' </summary>
Namespace Win
	Public Enum AutoCompleteMode
		None
		SuggestAppend
	End Enum
End Namespace
