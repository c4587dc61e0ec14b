Partial Class fmData
    Inherits System.Windows.Forms.Form

    Friend WithEvents btBackspace As System.Windows.Forms.Button
    Friend WithEvents btQ As System.Windows.Forms.Button
    Friend WithEvents btN As System.Windows.Forms.Button
    Friend WithEvents btP As System.Windows.Forms.Button
    Friend WithEvents btO As System.Windows.Forms.Button
    Friend WithEvents tmDurasi As System.Windows.Forms.Timer
    Friend WithEvents tmSembunyikan As System.Windows.Forms.Timer
    Friend WithEvents tmTampilkan As System.Windows.Forms.Timer
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents btnPlay As System.Windows.Forms.Button
    Friend WithEvents pnlIconPlayList As System.Windows.Forms.Panel
    Friend WithEvents cbAutoHideKeyboard As System.Windows.Forms.CheckBox
    Friend WithEvents rbKibodQWERT As System.Windows.Forms.RadioButton
    Friend WithEvents rbKibodABCDE As System.Windows.Forms.RadioButton
    Friend WithEvents tmOnShow As System.Windows.Forms.Timer
    Friend WithEvents cbShowKibod As System.Windows.Forms.CheckBox
    Friend WithEvents pnlOptionKibod As System.Windows.Forms.Panel
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents scrBarAll As JaldaLia.VScrollBarKu
    Friend WithEvents scrBarPlaylist As JaldaLia.VScrollBarKu
    Friend WithEvents pnlAdmin As System.Windows.Forms.Panel
    Friend WithEvents pnlKananBawah As System.Windows.Forms.Panel
    Friend WithEvents lblBalance As System.Windows.Forms.Label
    Friend WithEvents lblTranspose As System.Windows.Forms.Label
    Friend WithEvents lblVolume As System.Windows.Forms.Label
    Friend WithEvents pnlKategoriList As System.Windows.Forms.Panel
    Friend WithEvents btnDownload As System.Windows.Forms.Button
    Friend WithEvents btnRecentPlay As System.Windows.Forms.Button
    Friend WithEvents btnTopHits As System.Windows.Forms.Button
    Friend WithEvents btnNewEntry As System.Windows.Forms.Button
    Friend WithEvents btnSortBy As System.Windows.Forms.Button
    Friend WithEvents btnFilterBahasa As System.Windows.Forms.Button
    Friend WithEvents btClearPlaylist As System.Windows.Forms.Button
    Friend WithEvents btnLanguage As System.Windows.Forms.Button
    Friend WithEvents btnDelPlayList As System.Windows.Forms.Button
    Friend WithEvents cbBahasa As System.Windows.Forms.ComboBox
    Friend WithEvents btnFilterFolder As System.Windows.Forms.Button
End Class
