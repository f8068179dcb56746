''' <summary>
''' Specifies if the returned object(s) represent one or multiple object 
''' </summary>
''' <remarks></remarks>
Public Enum ImageSelectionMode
    ''' <summary>
    ''' One keeps the SingleImage flag; Multiple requests UseCommonUI instead.
    ''' </summary>
    One
    Multiple
End Enum
