''' <summary>
''' Declares an Insert event and a parameterless ValueValidating method for implementers to supply.
''' </summary>
Public Interface FormInterface

    Event Insert()
    Sub ValueValidating()


End Interface
