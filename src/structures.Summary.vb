''' <summary>
''' The option declarations read their background colours through this module's name.
''' </summary>
Partial Module structures


End Module
