''' <summary>
''' Shows the readings frmResults gathers for one day ("Your Stars for ...") in txtComment.
''' </summary>
Friend Class frmComment
	Inherits System.Windows.Forms.Form
End Class
