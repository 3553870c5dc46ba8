Partial Class form_main
    Inherits System.Windows.Forms.Form

    Friend WithEvents MenuGeraetHinzufuegen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuLoeschen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuProjektUmbenennen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuGeraetSNrAendern As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuProjektSpeichernUnter As System.Windows.Forms.ToolStripMenuItem

    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents LöschenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SeriennummerÄndernToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EEPROMSpeichernToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents SuchenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HinzufügenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip3 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents SpeichernToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UmbenennenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EntfernenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip4 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents NeuesProjektAnlegenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProjektÖffnenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExpertenmodusToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EERPOMToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AktualisierenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KomplettSpeichernToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OnlineToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OfflineToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SpracheToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeutschToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EnglischToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AusblendenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EinblendenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents AuslesenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GeräteSuchenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AlleGeräteEEPROMsAktualisierenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TimerSearch As System.Windows.Forms.Timer
    Friend WithEvents ErweiterungHinzufügenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PETToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip5 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents LöschenToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuManProg As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents s1prog As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents s2prog As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PDTToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PUKToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TCKEToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExtrasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AlarmierungMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Fenster1ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TreeView1 As System.Windows.Forms.TreeView
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents ComPortLabel As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents Ampel_image As System.Windows.Forms.ImageList

End Class
