''' <summary>
''' Delegate for any sub that takes no arguments and returns nothing.
''' </summary>
Friend Delegate Sub ClearDelegate()
