''' <summary>
''' Callback signature with no parameters and no return value.
''' </summary>
Delegate Sub endAccessFormDelegate()
