''' <summary>
''' The shared help window. Callers fill lblHeading and append to lblMsg through the default
''' instance, then Show it. Closing disposes it, so the next topic starts from an empty lblMsg.
''' </summary>
Friend Class frmMsg
	Inherits System.Windows.Forms.Form
End Class
