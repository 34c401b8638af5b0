''' <summary>
''' The kind of value TextBoxValidator accepts in a control. The panes name the same kinds under
''' several spellings; each spelling stands for one of the five kinds at the top.
''' </summary>
Public Enum DataTypeConstants
    ''' <summary>No data type check.</summary>
    None
    ''' <summary>Any text.</summary>
    [String]
    ''' <summary>A whole number.</summary>
    [Integer]
    ''' <summary>A number, with or without decimals and sign.</summary>
    [Decimal]
    ''' <summary>An amount, which may also carry the currency symbol.</summary>
    Currency

    NoDataType = None
    NotValidated = None
    NotSet = None
    NoType = None
    NoCheck = None
    NoRule = None
    Undefined = None
    NotSpecified = None
    DataTypeNotSet = None
    EmptyValidation = None
    [Default] = None
    Generic = None
    GenericType = None
    Other = None

    Text = [String]
    TextType = [String]
    StringType = [String]
    StringValue = [String]
    StringDataType = [String]
    tString = [String]
    dtString = [String]
    Regular = [String]
    AlphaNumeric = [String]
    dtAlphanumeric = [String]

    EmptyIntegerIsNull = [Integer]

    [Double] = [Decimal]
    DoubleType = [Decimal]
    DoubleValue = [Decimal]
    SignedDecimal = [Decimal]
    dtcDecimal = [Decimal]
    dtcNumeric = [Decimal]
    NumberDataType = [Decimal]

    CurrencyType = Currency
    CurrencyOrNumber = Currency
    Money = Currency
End Enum
