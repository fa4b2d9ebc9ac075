''' <summary>
''' Two event-argument classes carry error details: one pairs a string-keyed metadata dictionary
''' with its exception, the other pairs a process with its exception plus an IsActive flag; each
''' constructor stores its arguments in Friend fields read back by properties.
''' </summary>
Friend NotInheritable Class MetadataErrorEventArgs : Inherits EventArgs

	Friend _metadata As Dictionary(Of String, String)
	Friend _error As Exception

	Friend Sub New(metadata As Dictionary(Of String, String), exception As Exception)
		' The caller's dictionary reference is stored, not copied, so later changes to it appear
		' through Metadata.
		_metadata = metadata
		_error = exception
	End Sub

	Public ReadOnly Property Metadata As Dictionary(Of String, String)
		Get
			Return _metadata
		End Get
	End Property

	Public ReadOnly Property [Error] As Exception
		Get
			Return _error
		End Get
	End Property

End Class

Friend NotInheritable Class ProcessErrorEventArgs : Inherits EventArgs

	Friend _process As Diagnostics.Process
	Friend _error As Exception
	Friend _isActive As Boolean

	Friend Sub New(process As Diagnostics.Process, exception As Exception)
		' IsActive starts true only when this embedded Int32 is nonzero.
		_isActive = EmbeddedData.ReadInt32(23692) <> 0
		_process = process
		_error = exception
	End Sub

	Public ReadOnly Property Process As Diagnostics.Process
		Get
			Return _process
		End Get
	End Property

	Public ReadOnly Property [Error] As Exception
		Get
			Return _error
		End Get
	End Property

	''' <summary>
	''' The only settable property here, so a handler can change the flag after construction.
	''' </summary>
	Public Property IsActive As Boolean
		Get
			Return _isActive
		End Get
		Set(value As Boolean)
			_isActive = value
		End Set
	End Property

End Class
