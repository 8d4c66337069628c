Namespace play_touhou_vb
Partial Class main
    Inherits System.Windows.Forms.Form

    Friend WithEvents StoryOfEasternWonderlandToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PhantasmagoriaOdDimDreamToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LotusLandStoryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MysticSquareToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmbodimentOfScarletDevilToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PerfectCherryBlossomToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImperishableNightToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PhantasmagoriaOfFlowerViewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MountainOfFaithToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SubterraneanAnimismToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UndefinedFantasticObjectToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TenDesiresToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DoubleDealingCharacterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FightingGamesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OtherGamesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImmaterialAndMissingPowerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ScarletWeatherRhapsodyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HisoutensokuToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HopelessMasqueradeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UrbanLegendInLimboToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShootTheBulletToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DoubleSpoilerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents GreatFairyWarsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImpossibleSpellCardToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FanGamesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents chkAlwaysTray As System.Windows.Forms.CheckBox
    Friend WithEvents RandomGameToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RandomFangameToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RandomGameToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnLoLK As System.Windows.Forms.Button
    Friend WithEvents btnLoLKBrowse As System.Windows.Forms.Button
    Friend WithEvents txtLoLK As System.Windows.Forms.TextBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents chkLoLK As System.Windows.Forms.CheckBox
    Friend WithEvents mnuLoLK As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuLoLKCustom As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuLoLKAppData As System.Windows.Forms.ToolStripMenuItem
End Class
End Namespace
