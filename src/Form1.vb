' Holds the state of a Windows Forms window derived from Form. Its control fields are declared
' WithEvents, so any method with a matching Handles clause is bound to a control's events when
' that field is assigned, and rebound if the field is reassigned. The two arrays are Shared, so
' every instance of the form reads and writes the same slots. The integer behind num_RTD belongs
' to each instance. Each field stays Nothing until something assigns it.
Partial Public Class Form1
	Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

	''' <summary>
	''' With Friend scope, any code in the same assembly can reach these controls directly, not just
	''' this form.
	''' </summary>
	Friend WithEvents Label16 As System.Windows.Forms.Label
	Friend WithEvents Label17 As System.Windows.Forms.Label
	Friend WithEvents Label18 As System.Windows.Forms.Label
	Friend WithEvents Label19 As System.Windows.Forms.Label
	Friend WithEvents Label20 As System.Windows.Forms.Label
	Friend WithEvents Label21 As System.Windows.Forms.Label
	''' <summary>
	''' Each list view and each column header is a separate field. A header appears in a list only
	''' after it is added to that list's Columns collection.
	''' </summary>
	Friend WithEvents ListView1 As System.Windows.Forms.ListView
	Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
	Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
	Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
	Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
	Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
	Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
	Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
	Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
	Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
	Friend WithEvents Label22 As System.Windows.Forms.Label
	Friend WithEvents Label23 As System.Windows.Forms.Label
	Friend WithEvents ListView2 As System.Windows.Forms.ListView
	Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
	Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
	Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
	Friend WithEvents Label24 As System.Windows.Forms.Label
	Friend WithEvents Label25 As System.Windows.Forms.Label
	''' <summary>
	''' Two ToolTip components are declared. Each keeps its own tip text per control, so a single
	''' control can carry a tip from each of them.
	''' </summary>
	Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
	Friend WithEvents Label26 As System.Windows.Forms.Label
	Friend WithEvents Label27 As System.Windows.Forms.Label
	Friend WithEvents Label28 As System.Windows.Forms.Label
	Friend WithEvents Label29 As System.Windows.Forms.Label
	Friend WithEvents Label30 As System.Windows.Forms.Label
	Friend WithEvents Label31 As System.Windows.Forms.Label
	Friend WithEvents Label32 As System.Windows.Forms.Label
	Friend WithEvents Label33 As System.Windows.Forms.Label
	Friend WithEvents Label34 As System.Windows.Forms.Label
	''' <summary>
	''' The help provider attaches help text or topics to controls one control at a time, and keeps
	''' them apart from the tooltips above.
	''' </summary>
	Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
	Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
	Friend WithEvents Label35 As System.Windows.Forms.Label
	Friend WithEvents Label36 As System.Windows.Forms.Label
	Friend WithEvents Label37 As System.Windows.Forms.Label
	Friend WithEvents Label38 As System.Windows.Forms.Label
	Friend WithEvents Label39 As System.Windows.Forms.Label
	Friend WithEvents Label40 As System.Windows.Forms.Label
	Friend WithEvents Label41 As System.Windows.Forms.Label
	Friend WithEvents Label42 As System.Windows.Forms.Label
	Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents Label43 As System.Windows.Forms.Label
	Friend WithEvents Label44 As System.Windows.Forms.Label
	Friend WithEvents Label45 As System.Windows.Forms.Label
	Friend WithEvents Label46 As System.Windows.Forms.Label
	Friend WithEvents ToolTip2 As System.Windows.Forms.ToolTip
	Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
	Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
	''' <summary>
	''' These shape fields are Private, unlike the Friend controls above, so only this class can
	''' reach them. A line shape draws only once it belongs to a shape container.
	''' </summary>
	Private WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
	Private WithEvents LineShape1 As Microsoft.VisualBasic.PowerPacks.LineShape
	Private WithEvents LineShape3 As Microsoft.VisualBasic.PowerPacks.LineShape
	Private WithEvents LineShape2 As Microsoft.VisualBasic.PowerPacks.LineShape
	Private WithEvents LineShape4 As Microsoft.VisualBasic.PowerPacks.LineShape
	Private WithEvents LineShape5 As Microsoft.VisualBasic.PowerPacks.LineShape
	Private WithEvents LineShape6 As Microsoft.VisualBasic.PowerPacks.LineShape
	Private WithEvents LineShape9 As Microsoft.VisualBasic.PowerPacks.LineShape
	Private WithEvents LineShape7 As Microsoft.VisualBasic.PowerPacks.LineShape
	Private WithEvents LineShape12 As Microsoft.VisualBasic.PowerPacks.LineShape
	Private WithEvents LineShape11 As Microsoft.VisualBasic.PowerPacks.LineShape
	Private WithEvents LineShape10 As Microsoft.VisualBasic.PowerPacks.LineShape
	Private WithEvents LineShape13 As Microsoft.VisualBasic.PowerPacks.LineShape
	Private WithEvents LineShape14 As Microsoft.VisualBasic.PowerPacks.LineShape
	Private WithEvents LineShape8 As Microsoft.VisualBasic.PowerPacks.LineShape
#End Region


	''' <summary>
	''' The upper bound of 128 gives 129 elements, indexed 0 through 128. Because the array is
	''' Shared, it is created once for the type, and every form instance sees the same contents.
	''' </summary>
	Private Shared ln_messages_that_couldnt_fit (128) As ln_input_message_map_type
	''' <summary>
	''' This array has the same size and element type as the one above, 129 elements indexed 0 to
	''' 128, but it is kept separately.
	''' </summary>
	Private Shared ln_output_messages_that_couldnt_fit (128) As ln_input_message_map_type

	''' <summary>
	''' This is the backing field for num_RTD. It starts at 0 in each new form instance.
	''' </summary>
	Private _num_RTD As Integer
	''' <summary>
	''' This is a private pass-through property. Get returns the field, and Set stores any integer
	''' unchanged with no range check, so zero or negative values are kept as given.
	''' </summary>
	Private Property num_RTD() As Integer
		Get
			Return _num_RTD
		End Get
		Set(ByVal value As Integer)
			_num_RTD = value
		End Set
	End Property

End Class
