Option Strict Off
Option Explicit On
''' <summary>
''' Small popup that shows Label1's text: the EXIF lines of a slot (StdyFrm) or a pixel's RGB value
''' in that colour (Stdy2Sub).
''' </summary>
Friend Class myMbox
	Inherits System.Windows.Forms.Form
End Class
