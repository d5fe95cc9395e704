' Stand-in for the enumerations of the outside control suite's grid (Janus.Windows.GridEX):
' only the values the program uses. Written from the program's own callers.
Namespace Janus.Windows.GridEX

    Public Enum BoundMode
        Bound
        Unbound
    End Enum

    Public Enum ConditionOperator
        Contains
    End Enum

    Public Enum EnterKeyBehavior
        EnterMovesToNextColumn
        NextCell
    End Enum

    Public Enum FilterRowButtonStyle
        ConditionOperatorDropDown
        ConditionalCellEditor
        VisualStudio2005
    End Enum

    Public Enum FilterRowUpdateMode
        OnValueChanged
        WhenValueChanges
        WhileTyping
    End Enum

    ' Left at 0, the print document keeps the columns' widths over as many pages as they need
    Public Enum FitColumnsMode
        SizingColumns = 1
    End Enum

    Public Enum InheritableBoolean
        [True] = 1
        [False] = 2
    End Enum

    Public Enum LogicalOperator
        [Or]
    End Enum

    Public Enum NumericEditValueType
        Currency
        CurrencyFloating
        CurrencyPositive
        CurrencyText
        [Double]
        Int32
        Int64
        [Integer]
        SingleFloat
    End Enum

    Public Enum RowCheckState
        Unchecked
    End Enum

    Public Enum TextAlignment
        Center
        Far
    End Enum

    Public Enum VisualStyle
        Office2003
        Office2007
        Office2010
    End Enum

End Namespace
