' One method sets two notation button states from two visibility flags.
Option Explicit On
Option Strict On

Public Interface ITNot

#Region "Implementation"

    Sub SetNotationButtonsEnDisabled(ByVal statNotationVisible As Boolean, ByVal execNotationVisible As Boolean)

#End Region 'Implementation

End Interface
