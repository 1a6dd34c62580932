Partial Class GameScreen
    Inherits System.Windows.Forms.Form

    Friend WithEvents star1TM As Label
    Friend WithEvents star3player As Label
    Friend WithEvents star2player As Label
    Friend WithEvents star1player As Label
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents UNotes As TextBox
    Friend WithEvents TXTnotes As CheckBox
    Friend WithEvents starmaker As DataGridView
    Friend WithEvents HV As DataGridViewTextBoxColumn
    Friend WithEvents ABB As DataGridViewTextBoxColumn
    Friend WithEvents pname As DataGridViewTextBoxColumn
    Friend WithEvents pstarvalue As DataGridViewTextBoxColumn
    Friend WithEvents TXTStars As CheckBox
    Friend WithEvents Label5 As Label
    Friend WithEvents TrackBar1 As TrackBar
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Label6 As Label
    Friend WithEvents centerIceImage As PictureBox
End Class
