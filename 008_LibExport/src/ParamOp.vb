''' <summary>
''' Operands of a list colour rule as the export tests them. The values are those of
''' PatConstants.enumFieldColorOperands, in which the rules are stored (OPERAND of LISTCOLORDEF).
''' </summary>
Public Enum ParamOp
    ZEBRA = PatConstants.enumFieldColorOperands.even
    ZEBRA_2 = PatConstants.enumFieldColorOperands.odd
    BETWEEN = PatConstants.enumFieldColorOperands.between
    MORE_THAN = PatConstants.enumFieldColorOperands.after
    LESS_THAN = PatConstants.enumFieldColorOperands.before
    CONTAINS = PatConstants.enumFieldColorOperands.contains
    STARTS_WITH = PatConstants.enumFieldColorOperands.startswith
    ENDS_WITH = PatConstants.enumFieldColorOperands.endswith
    EQUAL = PatConstants.enumFieldColorOperands.equals
End Enum
