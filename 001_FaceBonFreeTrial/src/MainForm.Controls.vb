' Declares the form's controls as private WithEvents fields: track bars, a combo box, picture
' boxes, buttons, check boxes and a label. Methods of the form can then take their events through
' Handles clauses.
Partial Public Class MainForm
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Each field stays Nothing until a control is assigned. Assigning a different control moves
	''' any Handles-bound handlers from the old instance to the new one.
	''' </summary>
	Private WithEvents TrackBarBlurLevel As System.Windows.Forms.TrackBar
	Private WithEvents ComboBoxResize As System.Windows.Forms.ComboBox
	Private WithEvents TrackBarWhiteBalance As System.Windows.Forms.TrackBar
	Private WithEvents TrackBarFilter As System.Windows.Forms.TrackBar
	Private WithEvents TrackBarSharp As System.Windows.Forms.TrackBar
	Private WithEvents PictureBoxAD As System.Windows.Forms.PictureBox
	Private WithEvents PictureBox11 As System.Windows.Forms.PictureBox
	Private WithEvents ButtonAbout As System.Windows.Forms.Button
	Private WithEvents ButtonSave As System.Windows.Forms.Button
	Private WithEvents ButtonView As System.Windows.Forms.Button
	Private WithEvents ButtonRotateL As System.Windows.Forms.Button
	Private WithEvents ButtonRotateR As System.Windows.Forms.Button
	Private WithEvents CheckBoxCleanPoint As System.Windows.Forms.CheckBox
	Private WithEvents CheckBoxCleanHighLight As System.Windows.Forms.CheckBox
	Private WithEvents CheckBoxKeepPore As System.Windows.Forms.CheckBox
	Private WithEvents ButtonZoomOut As System.Windows.Forms.Button
	Private WithEvents LabelZoom As System.Windows.Forms.Label
	Private WithEvents PictureBox12 As System.Windows.Forms.PictureBox
End Class
