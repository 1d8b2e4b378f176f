' Defines the enumerations for undo direction, data set state, row lookup, diffing and the event
' bus. Several are Flags enums whose members combine bits. The event bus action packs an event
' code, service request bits and modifier bits into one Integer, and its mask members read each
' part back out.
Namespace Common.Enums

#Region "Enumerationen"

	<HideModuleName()>
	Public Module Enums

		Public Enum enumUndoDirection
			Redo
			Undo
		End Enum

		Public Enum enumFieldGroupPositionMode
			''' <summary>
			''' Values start at 1, so a zero value of this type matches no member.
			''' </summary>
			IsFirst = 1
			IsLast = 2
			Fixed = 3
			IsRemovable = 4
		End Enum

		Public Enum enumDataSetState
			Added
			Modified
			Deleted
			Unchanged
		End Enum

		Public Enum enumPropertyStatus
			attached
			detached
		End Enum

		''' <summary>
		''' modeGetOrCreate is 3, the union of modeGet 2 and modeCreate 1, so it passes a test for
		''' either flag.
		''' </summary>
		<Flags()>
		Public Enum enumGetOrCreateRowMode
			modeCreate = 1
			modeGet = 2
			modeGetOrCreate = modeGet Or modeCreate
		End Enum

		Public Enum enumAcceptChangesMode
			none
			complete
			oldestChange
			redoStack
		End Enum

		<Flags()>
		Public Enum enumDiffUnit
			none = 0
			[char] = 1
			word = 2
			sentence = 4
			line = 8
			all = [char] Or word Or sentence Or line
		End Enum

		<Flags()>
		Public Enum enumEventBusRunAt

			''' <summary>
			''' [client] and server reuse the values 1 and 2, so the obsolete names test the same
			''' bits as [intern] and [extern].
			''' </summary>
			[intern] = &H1
			[extern] = &H2

			<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never), Obsolete("intern verwenden")> _
			[client] = &H1

			<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never), Obsolete("extern verwenden")> _
			server = &H2

			''' <summary>
			''' Local listeners only, run on the caller's thread before DispatchEvent returns.
			''' </summary>
			CurrentThread = &H4 Or [intern]
			''' <summary>
			''' CurrentThread is 5, so it also carries the intern bit; Inline and localBefore are
			''' equal aliases of it.
			''' </summary>
			Inline = CurrentThread
			localBefore = CurrentThread
		End Enum

		<Flags()>
		Public Enum enumEventBusAction
			''' <summary>
			''' eventmask keeps the twelve low event bits plus the preview bit &amp;H8000000, so
			''' saving stays distinct from saved after masking.
			''' </summary>
			eventmask = &H8000FFF
			bitwiseEventsMask = &HFF
			''' <summary>
			''' Numbered events in the &amp;HF00 range overlap bitwise. For example, BeforeUpdate
			''' &amp;H500 has the same bits as buddyAlarm Or loginStateChanged, so compare the
			''' masked number as a whole.
			''' </summary>
			seriallyNumberedEventsMask = &HF00
			none = 0
			'------------------------------------------------
			changesRejected = &H1
			''' <summary>
			''' Each -ing member is its -ed member plus the preview bit; for example, closing is
			''' &amp;H8000002.
			''' </summary>
			changesRejecting = &H8000000 Or changesRejected
			'-------------------------------------------------------------------------
			closed = &H2
			closing = &H8000000 Or closed
			'-------------------------------------------------------------------------
			created = &H4
			creating = &H8000000 Or created
			'-------------------------------------------------------------------------
			deleted = &H8
			deleting = &H8000000 Or deleted
			'-------------------------------------------------------------------------
			executed = &H10
			executing = &H8000000 Or executed
			'-------------------------------------------------------------------------
			idle = &H20
			'-------------------------------------------------------------------------
			opened = &H40
			opening = &H8000000 Or opened
			'-------------------------------------------------------------------------
			saved = &H80
			saving = &H8000000 Or saved
			'-------------------------------------------------------------------------
			buddyAlarm = &H100
			notifyHistIsObsolete = &H200
			dataMonitoring = &H300
			loginStateChanged = &H400
			needCurrentUsers = &H800
			internalNotifyDataChanged = notifyHistIsObsolete Or needCurrentUsers
			externalNotifyDataChanged = &HC00
			currentUsers = buddyAlarm Or needCurrentUsers
			openDocument = &HF00
			BeforeUpdate = &H500
			PKeyChanged = &H600
			DocumentDeleted = &H700
			PublicProperty = &HB00
			BusinessServiceCall = PublicProperty
			CreateDocument = &HD00
			UpdateDocument = &HE00
			''' <summary>
			''' CREATE and UPDATE are the numbered events CreateDocument and UpdateDocument under their short names.
			''' </summary>
			CREATE = CreateDocument
			UPDATE = UpdateDocument
			''' <summary>
			''' [event] covers all event bits, command all service request bits (without preview).
			''' </summary>
			[event] = bitwiseEventsMask Or seriallyNumberedEventsMask
			''' <summary>
			''' command spans bits 12 to 23, and serviceRequestMask adds the preview bit to that
			''' range.
			''' </summary>
			command = &HFFF000
			'------------------------------------------------
			serviceRequestMask = &H8FFF000
			executeWorkflow = &H1000
			previewExecuteWorkflow = &H8000000 Or executeWorkflow
			proxyReferenceRequest = &H2000
			referenceRequest = &H4000
			weakReferenceRequest = &H8000
			'------------------------------------------------
			canceled = &H1000000
			handledSupported = &H2000000
			namedAction = &H4000000
			'------------------------------------------------
			preview = &H8000000
			synchronous = &H10000000
			clientResponseNeeded = &H20000000
			remote = &H40000000
			'------------------------------------------------
			wildcard = &H80000000I
		End Enum

		<Flags()>
		Public Enum enumEventBusListenerResult
			''' <summary>
			''' success is 0, so ContinueListening and NotConsumed equal it and a flag test for them
			''' always passes; test the other bits instead.
			''' </summary>
			success = 0
			removeListener = 1
			dontCare = 2
			ContinueListening = success
			NotConsumed = success
			EventHandled = 4
		End Enum

		Public Enum enumEventBusIdleMode
			WinForms
			WPF
		End Enum

	End Module

#End Region

End Namespace
