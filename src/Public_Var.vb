''' <summary>
''' Delegate type for callbacks that receive a single text string.
''' </summary>
Friend Delegate Sub SetTextCallback(text As String)
