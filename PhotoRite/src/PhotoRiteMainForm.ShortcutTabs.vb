Imports System.ComponentModel
Imports System.Runtime.InteropServices

Partial Public Class PhotoRiteMainForm
    Inherits System.Windows.Forms.Form
    Implements PhotoRiteMain.SingleInstance.ISingleInstanceForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(PhotoRiteMainForm))
        Me.tabShortcut.Controls.Add(Me.tabShortCut_Exposure)
        Me.tabShortcut.Controls.Add(Me.tabShortCut_Color)
        Me.tabShortcut.Controls.Add(Me.tabShortCut_Enhance)
        Me.tabShortcut.Controls.Add(Me.tabShortCut_Effect)
        Me.tabShortcut.Controls.Add(Me.tabShortCut_Size)
        Me.tabShortcut.Controls.Add(Me.tabShortCut_Decorate)
        Me.tabShortcut.Dock = CType(resources.GetObject("tabShortcut.Dock"), System.Windows.Forms.DockStyle)
        Me.tabShortcut.Enabled = CType(resources.GetObject("tabShortcut.Enabled"), Boolean)
        Me.tabShortcut.Font = CType(resources.GetObject("tabShortcut.Font"), System.Drawing.Font)
        Me.tabShortcut.HotTrack = True
        Me.tabShortcut.ImeMode = CType(resources.GetObject("tabShortcut.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tabShortcut.ItemSize = CType(resources.GetObject("tabShortcut.ItemSize"), System.Drawing.Size)
        Me.tabShortcut.Location = CType(resources.GetObject("tabShortcut.Location"), System.Drawing.Point)
        Me.tabShortcut.Multiline = True
        Me.tabShortcut.Name = "tabShortcut"
        Me.tabShortcut.Padding = CType(resources.GetObject("tabShortcut.Padding"), System.Drawing.Point)
        Me.tabShortcut.RightToLeft = CType(resources.GetObject("tabShortcut.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.tabShortcut.SelectedIndex = 0
        Me.tabShortcut.ShowToolTips = CType(resources.GetObject("tabShortcut.ShowToolTips"), Boolean)
        Me.tabShortcut.Size = CType(resources.GetObject("tabShortcut.Size"), System.Drawing.Size)
        Me.tabShortcut.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
        Me.tabShortcut.TabIndex = CType(resources.GetObject("tabShortcut.TabIndex"), Integer)
        Me.tabShortcut.Text = resources.GetString("tabShortcut.Text")
        Me.totGeneral.SetToolTip(Me.tabShortcut, resources.GetString("tabShortcut.ToolTip"))
        Me.tabShortcut.Visible = CType(resources.GetObject("tabShortcut.Visible"), Boolean)
        '
        'tabShortCut_FileList
        '
        Me.tabShortCut_FileList.AccessibleDescription = resources.GetString("tabShortCut_FileList.AccessibleDescription")
        Me.tabShortCut_FileList.AccessibleName = resources.GetString("tabShortCut_FileList.AccessibleName")
        Me.tabShortCut_FileList.Anchor = CType(resources.GetObject("tabShortCut_FileList.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tabShortCut_FileList.AutoScroll = CType(resources.GetObject("tabShortCut_FileList.AutoScroll"), Boolean)
        Me.tabShortCut_FileList.AutoScrollMargin = CType(resources.GetObject("tabShortCut_FileList.AutoScrollMargin"), System.Drawing.Size)
        Me.tabShortCut_FileList.AutoScrollMinSize = CType(resources.GetObject("tabShortCut_FileList.AutoScrollMinSize"), System.Drawing.Size)
        Me.tabShortCut_FileList.BackgroundImage = CType(resources.GetObject("tabShortCut_FileList.BackgroundImage"), System.Drawing.Image)
        Me.tabShortCut_FileList.Dock = CType(resources.GetObject("tabShortCut_FileList.Dock"), System.Windows.Forms.DockStyle)
        Me.tabShortCut_FileList.Enabled = CType(resources.GetObject("tabShortCut_FileList.Enabled"), Boolean)
        Me.tabShortCut_FileList.Font = CType(resources.GetObject("tabShortCut_FileList.Font"), System.Drawing.Font)
        Me.tabShortCut_FileList.ImageIndex = CType(resources.GetObject("tabShortCut_FileList.ImageIndex"), Integer)
        Me.tabShortCut_FileList.ImeMode = CType(resources.GetObject("tabShortCut_FileList.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tabShortCut_FileList.Location = CType(resources.GetObject("tabShortCut_FileList.Location"), System.Drawing.Point)
        Me.tabShortCut_FileList.Name = "tabShortCut_FileList"
        Me.tabShortCut_FileList.RightToLeft = CType(resources.GetObject("tabShortCut_FileList.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.tabShortCut_FileList.Size = CType(resources.GetObject("tabShortCut_FileList.Size"), System.Drawing.Size)
        Me.tabShortCut_FileList.TabIndex = CType(resources.GetObject("tabShortCut_FileList.TabIndex"), Integer)
        Me.tabShortCut_FileList.Text = resources.GetString("tabShortCut_FileList.Text")
        Me.totGeneral.SetToolTip(Me.tabShortCut_FileList, resources.GetString("tabShortCut_FileList.ToolTip"))
        Me.tabShortCut_FileList.ToolTipText = resources.GetString("tabShortCut_FileList.ToolTipText")
        Me.tabShortCut_FileList.Visible = CType(resources.GetObject("tabShortCut_FileList.Visible"), Boolean)
        '
        'tabShortCut_Exposure
        '
        Me.tabShortCut_Exposure.AccessibleDescription = resources.GetString("tabShortCut_Exposure.AccessibleDescription")
        Me.tabShortCut_Exposure.AccessibleName = resources.GetString("tabShortCut_Exposure.AccessibleName")
        Me.tabShortCut_Exposure.Anchor = CType(resources.GetObject("tabShortCut_Exposure.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tabShortCut_Exposure.AutoScroll = CType(resources.GetObject("tabShortCut_Exposure.AutoScroll"), Boolean)
        Me.tabShortCut_Exposure.AutoScrollMargin = CType(resources.GetObject("tabShortCut_Exposure.AutoScrollMargin"), System.Drawing.Size)
        Me.tabShortCut_Exposure.AutoScrollMinSize = CType(resources.GetObject("tabShortCut_Exposure.AutoScrollMinSize"), System.Drawing.Size)
        Me.tabShortCut_Exposure.BackgroundImage = CType(resources.GetObject("tabShortCut_Exposure.BackgroundImage"), System.Drawing.Image)
        Me.tabShortCut_Exposure.Dock = CType(resources.GetObject("tabShortCut_Exposure.Dock"), System.Windows.Forms.DockStyle)
        Me.tabShortCut_Exposure.Enabled = CType(resources.GetObject("tabShortCut_Exposure.Enabled"), Boolean)
        Me.tabShortCut_Exposure.Font = CType(resources.GetObject("tabShortCut_Exposure.Font"), System.Drawing.Font)
        Me.tabShortCut_Exposure.ImageIndex = CType(resources.GetObject("tabShortCut_Exposure.ImageIndex"), Integer)
        Me.tabShortCut_Exposure.ImeMode = CType(resources.GetObject("tabShortCut_Exposure.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tabShortCut_Exposure.Location = CType(resources.GetObject("tabShortCut_Exposure.Location"), System.Drawing.Point)
        Me.tabShortCut_Exposure.Name = "tabShortCut_Exposure"
        Me.tabShortCut_Exposure.RightToLeft = CType(resources.GetObject("tabShortCut_Exposure.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.tabShortCut_Exposure.Size = CType(resources.GetObject("tabShortCut_Exposure.Size"), System.Drawing.Size)
        Me.tabShortCut_Exposure.TabIndex = CType(resources.GetObject("tabShortCut_Exposure.TabIndex"), Integer)
        Me.tabShortCut_Exposure.Text = resources.GetString("tabShortCut_Exposure.Text")
        Me.totGeneral.SetToolTip(Me.tabShortCut_Exposure, resources.GetString("tabShortCut_Exposure.ToolTip"))
        Me.tabShortCut_Exposure.ToolTipText = resources.GetString("tabShortCut_Exposure.ToolTipText")
        Me.tabShortCut_Exposure.Visible = CType(resources.GetObject("tabShortCut_Exposure.Visible"), Boolean)
        '
        'tabShortCut_Color
        '
        Me.tabShortCut_Color.AccessibleDescription = resources.GetString("tabShortCut_Color.AccessibleDescription")
        Me.tabShortCut_Color.AccessibleName = resources.GetString("tabShortCut_Color.AccessibleName")
        Me.tabShortCut_Color.Anchor = CType(resources.GetObject("tabShortCut_Color.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tabShortCut_Color.AutoScroll = CType(resources.GetObject("tabShortCut_Color.AutoScroll"), Boolean)
        Me.tabShortCut_Color.AutoScrollMargin = CType(resources.GetObject("tabShortCut_Color.AutoScrollMargin"), System.Drawing.Size)
        Me.tabShortCut_Color.AutoScrollMinSize = CType(resources.GetObject("tabShortCut_Color.AutoScrollMinSize"), System.Drawing.Size)
        Me.tabShortCut_Color.BackgroundImage = CType(resources.GetObject("tabShortCut_Color.BackgroundImage"), System.Drawing.Image)
        Me.tabShortCut_Color.Dock = CType(resources.GetObject("tabShortCut_Color.Dock"), System.Windows.Forms.DockStyle)
        Me.tabShortCut_Color.Enabled = CType(resources.GetObject("tabShortCut_Color.Enabled"), Boolean)
        Me.tabShortCut_Color.Font = CType(resources.GetObject("tabShortCut_Color.Font"), System.Drawing.Font)
        Me.tabShortCut_Color.ImageIndex = CType(resources.GetObject("tabShortCut_Color.ImageIndex"), Integer)
        Me.tabShortCut_Color.ImeMode = CType(resources.GetObject("tabShortCut_Color.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tabShortCut_Color.Location = CType(resources.GetObject("tabShortCut_Color.Location"), System.Drawing.Point)
        Me.tabShortCut_Color.Name = "tabShortCut_Color"
        Me.tabShortCut_Color.RightToLeft = CType(resources.GetObject("tabShortCut_Color.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.tabShortCut_Color.Size = CType(resources.GetObject("tabShortCut_Color.Size"), System.Drawing.Size)
        Me.tabShortCut_Color.TabIndex = CType(resources.GetObject("tabShortCut_Color.TabIndex"), Integer)
        Me.tabShortCut_Color.Text = resources.GetString("tabShortCut_Color.Text")
        Me.totGeneral.SetToolTip(Me.tabShortCut_Color, resources.GetString("tabShortCut_Color.ToolTip"))
        Me.tabShortCut_Color.ToolTipText = resources.GetString("tabShortCut_Color.ToolTipText")
        Me.tabShortCut_Color.Visible = CType(resources.GetObject("tabShortCut_Color.Visible"), Boolean)
        '
        'tabShortCut_Enhance
        '
        Me.tabShortCut_Enhance.AccessibleDescription = resources.GetString("tabShortCut_Enhance.AccessibleDescription")
        Me.tabShortCut_Enhance.AccessibleName = resources.GetString("tabShortCut_Enhance.AccessibleName")
        Me.tabShortCut_Enhance.Anchor = CType(resources.GetObject("tabShortCut_Enhance.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tabShortCut_Enhance.AutoScroll = CType(resources.GetObject("tabShortCut_Enhance.AutoScroll"), Boolean)
        Me.tabShortCut_Enhance.AutoScrollMargin = CType(resources.GetObject("tabShortCut_Enhance.AutoScrollMargin"), System.Drawing.Size)
        Me.tabShortCut_Enhance.AutoScrollMinSize = CType(resources.GetObject("tabShortCut_Enhance.AutoScrollMinSize"), System.Drawing.Size)
        Me.tabShortCut_Enhance.BackgroundImage = CType(resources.GetObject("tabShortCut_Enhance.BackgroundImage"), System.Drawing.Image)
        Me.tabShortCut_Enhance.Dock = CType(resources.GetObject("tabShortCut_Enhance.Dock"), System.Windows.Forms.DockStyle)
        Me.tabShortCut_Enhance.Enabled = CType(resources.GetObject("tabShortCut_Enhance.Enabled"), Boolean)
        Me.tabShortCut_Enhance.Font = CType(resources.GetObject("tabShortCut_Enhance.Font"), System.Drawing.Font)
        Me.tabShortCut_Enhance.ImageIndex = CType(resources.GetObject("tabShortCut_Enhance.ImageIndex"), Integer)
        Me.tabShortCut_Enhance.ImeMode = CType(resources.GetObject("tabShortCut_Enhance.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tabShortCut_Enhance.Location = CType(resources.GetObject("tabShortCut_Enhance.Location"), System.Drawing.Point)
        Me.tabShortCut_Enhance.Name = "tabShortCut_Enhance"
        Me.tabShortCut_Enhance.RightToLeft = CType(resources.GetObject("tabShortCut_Enhance.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.tabShortCut_Enhance.Size = CType(resources.GetObject("tabShortCut_Enhance.Size"), System.Drawing.Size)
        Me.tabShortCut_Enhance.TabIndex = CType(resources.GetObject("tabShortCut_Enhance.TabIndex"), Integer)
        Me.tabShortCut_Enhance.Text = resources.GetString("tabShortCut_Enhance.Text")
        Me.totGeneral.SetToolTip(Me.tabShortCut_Enhance, resources.GetString("tabShortCut_Enhance.ToolTip"))
        Me.tabShortCut_Enhance.ToolTipText = resources.GetString("tabShortCut_Enhance.ToolTipText")
        Me.tabShortCut_Enhance.Visible = CType(resources.GetObject("tabShortCut_Enhance.Visible"), Boolean)
        '
        'tabShortCut_Effect
        '
        Me.tabShortCut_Effect.AccessibleDescription = resources.GetString("tabShortCut_Effect.AccessibleDescription")
        Me.tabShortCut_Effect.AccessibleName = resources.GetString("tabShortCut_Effect.AccessibleName")
        Me.tabShortCut_Effect.Anchor = CType(resources.GetObject("tabShortCut_Effect.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tabShortCut_Effect.AutoScroll = CType(resources.GetObject("tabShortCut_Effect.AutoScroll"), Boolean)
        Me.tabShortCut_Effect.AutoScrollMargin = CType(resources.GetObject("tabShortCut_Effect.AutoScrollMargin"), System.Drawing.Size)
        Me.tabShortCut_Effect.AutoScrollMinSize = CType(resources.GetObject("tabShortCut_Effect.AutoScrollMinSize"), System.Drawing.Size)
        Me.tabShortCut_Effect.BackgroundImage = CType(resources.GetObject("tabShortCut_Effect.BackgroundImage"), System.Drawing.Image)
        Me.tabShortCut_Effect.Dock = CType(resources.GetObject("tabShortCut_Effect.Dock"), System.Windows.Forms.DockStyle)
        Me.tabShortCut_Effect.Enabled = CType(resources.GetObject("tabShortCut_Effect.Enabled"), Boolean)
        Me.tabShortCut_Effect.Font = CType(resources.GetObject("tabShortCut_Effect.Font"), System.Drawing.Font)
        Me.tabShortCut_Effect.ImageIndex = CType(resources.GetObject("tabShortCut_Effect.ImageIndex"), Integer)
        Me.tabShortCut_Effect.ImeMode = CType(resources.GetObject("tabShortCut_Effect.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tabShortCut_Effect.Location = CType(resources.GetObject("tabShortCut_Effect.Location"), System.Drawing.Point)
        Me.tabShortCut_Effect.Name = "tabShortCut_Effect"
        Me.tabShortCut_Effect.RightToLeft = CType(resources.GetObject("tabShortCut_Effect.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.tabShortCut_Effect.Size = CType(resources.GetObject("tabShortCut_Effect.Size"), System.Drawing.Size)
        Me.tabShortCut_Effect.TabIndex = CType(resources.GetObject("tabShortCut_Effect.TabIndex"), Integer)
        Me.tabShortCut_Effect.Text = resources.GetString("tabShortCut_Effect.Text")
        Me.totGeneral.SetToolTip(Me.tabShortCut_Effect, resources.GetString("tabShortCut_Effect.ToolTip"))
        Me.tabShortCut_Effect.ToolTipText = resources.GetString("tabShortCut_Effect.ToolTipText")
        Me.tabShortCut_Effect.Visible = CType(resources.GetObject("tabShortCut_Effect.Visible"), Boolean)
        '
        'tabShortCut_Size
        '
        Me.tabShortCut_Size.AccessibleDescription = resources.GetString("tabShortCut_Size.AccessibleDescription")
        Me.tabShortCut_Size.AccessibleName = resources.GetString("tabShortCut_Size.AccessibleName")
        Me.tabShortCut_Size.Anchor = CType(resources.GetObject("tabShortCut_Size.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tabShortCut_Size.AutoScroll = CType(resources.GetObject("tabShortCut_Size.AutoScroll"), Boolean)
        Me.tabShortCut_Size.AutoScrollMargin = CType(resources.GetObject("tabShortCut_Size.AutoScrollMargin"), System.Drawing.Size)
        Me.tabShortCut_Size.AutoScrollMinSize = CType(resources.GetObject("tabShortCut_Size.AutoScrollMinSize"), System.Drawing.Size)
        Me.tabShortCut_Size.BackgroundImage = CType(resources.GetObject("tabShortCut_Size.BackgroundImage"), System.Drawing.Image)
        Me.tabShortCut_Size.Dock = CType(resources.GetObject("tabShortCut_Size.Dock"), System.Windows.Forms.DockStyle)
        Me.tabShortCut_Size.Enabled = CType(resources.GetObject("tabShortCut_Size.Enabled"), Boolean)
        Me.tabShortCut_Size.Font = CType(resources.GetObject("tabShortCut_Size.Font"), System.Drawing.Font)
        Me.tabShortCut_Size.ImageIndex = CType(resources.GetObject("tabShortCut_Size.ImageIndex"), Integer)
        Me.tabShortCut_Size.ImeMode = CType(resources.GetObject("tabShortCut_Size.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tabShortCut_Size.Location = CType(resources.GetObject("tabShortCut_Size.Location"), System.Drawing.Point)
        Me.tabShortCut_Size.Name = "tabShortCut_Size"
        Me.tabShortCut_Size.RightToLeft = CType(resources.GetObject("tabShortCut_Size.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.tabShortCut_Size.Size = CType(resources.GetObject("tabShortCut_Size.Size"), System.Drawing.Size)
        Me.tabShortCut_Size.TabIndex = CType(resources.GetObject("tabShortCut_Size.TabIndex"), Integer)
        Me.tabShortCut_Size.Text = resources.GetString("tabShortCut_Size.Text")
        Me.totGeneral.SetToolTip(Me.tabShortCut_Size, resources.GetString("tabShortCut_Size.ToolTip"))
        Me.tabShortCut_Size.ToolTipText = resources.GetString("tabShortCut_Size.ToolTipText")
        Me.tabShortCut_Size.Visible = CType(resources.GetObject("tabShortCut_Size.Visible"), Boolean)
        '
        'tabShortCut_Decorate
        '
        Me.tabShortCut_Decorate.AccessibleDescription = resources.GetString("tabShortCut_Decorate.AccessibleDescription")
        Me.tabShortCut_Decorate.AccessibleName = resources.GetString("tabShortCut_Decorate.AccessibleName")
        Me.tabShortCut_Decorate.Anchor = CType(resources.GetObject("tabShortCut_Decorate.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tabShortCut_Decorate.AutoScroll = CType(resources.GetObject("tabShortCut_Decorate.AutoScroll"), Boolean)
        Me.tabShortCut_Decorate.AutoScrollMargin = CType(resources.GetObject("tabShortCut_Decorate.AutoScrollMargin"), System.Drawing.Size)
        Me.tabShortCut_Decorate.AutoScrollMinSize = CType(resources.GetObject("tabShortCut_Decorate.AutoScrollMinSize"), System.Drawing.Size)
        Me.tabShortCut_Decorate.BackgroundImage = CType(resources.GetObject("tabShortCut_Decorate.BackgroundImage"), System.Drawing.Image)
        Me.tabShortCut_Decorate.Dock = CType(resources.GetObject("tabShortCut_Decorate.Dock"), System.Windows.Forms.DockStyle)
        Me.tabShortCut_Decorate.Enabled = CType(resources.GetObject("tabShortCut_Decorate.Enabled"), Boolean)
        Me.tabShortCut_Decorate.Font = CType(resources.GetObject("tabShortCut_Decorate.Font"), System.Drawing.Font)
        Me.tabShortCut_Decorate.ImageIndex = CType(resources.GetObject("tabShortCut_Decorate.ImageIndex"), Integer)
        Me.tabShortCut_Decorate.ImeMode = CType(resources.GetObject("tabShortCut_Decorate.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tabShortCut_Decorate.Location = CType(resources.GetObject("tabShortCut_Decorate.Location"), System.Drawing.Point)
        Me.tabShortCut_Decorate.Name = "tabShortCut_Decorate"
        Me.tabShortCut_Decorate.RightToLeft = CType(resources.GetObject("tabShortCut_Decorate.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.tabShortCut_Decorate.Size = CType(resources.GetObject("tabShortCut_Decorate.Size"), System.Drawing.Size)
        Me.tabShortCut_Decorate.TabIndex = CType(resources.GetObject("tabShortCut_Decorate.TabIndex"), Integer)
        Me.tabShortCut_Decorate.Text = resources.GetString("tabShortCut_Decorate.Text")
        Me.totGeneral.SetToolTip(Me.tabShortCut_Decorate, resources.GetString("tabShortCut_Decorate.ToolTip"))
        Me.tabShortCut_Decorate.ToolTipText = resources.GetString("tabShortCut_Decorate.ToolTipText")
        Me.tabShortCut_Decorate.Visible = CType(resources.GetObject("tabShortCut_Decorate.Visible"), Boolean)
        '
        'lblShortcutDummy1
        '
        Me.lblShortcutDummy1.AccessibleDescription = resources.GetString("lblShortcutDummy1.AccessibleDescription")
        Me.lblShortcutDummy1.AccessibleName = resources.GetString("lblShortcutDummy1.AccessibleName")
        Me.lblShortcutDummy1.Anchor = CType(resources.GetObject("lblShortcutDummy1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblShortcutDummy1.AutoSize = CType(resources.GetObject("lblShortcutDummy1.AutoSize"), Boolean)
        Me.lblShortcutDummy1.Dock = CType(resources.GetObject("lblShortcutDummy1.Dock"), System.Windows.Forms.DockStyle)
        Me.lblShortcutDummy1.Enabled = CType(resources.GetObject("lblShortcutDummy1.Enabled"), Boolean)
        Me.lblShortcutDummy1.Font = CType(resources.GetObject("lblShortcutDummy1.Font"), System.Drawing.Font)
        Me.lblShortcutDummy1.Image = CType(resources.GetObject("lblShortcutDummy1.Image"), System.Drawing.Image)
        Me.lblShortcutDummy1.ImageAlign = CType(resources.GetObject("lblShortcutDummy1.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblShortcutDummy1.ImageIndex = CType(resources.GetObject("lblShortcutDummy1.ImageIndex"), Integer)
        Me.lblShortcutDummy1.ImeMode = CType(resources.GetObject("lblShortcutDummy1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblShortcutDummy1.Location = CType(resources.GetObject("lblShortcutDummy1.Location"), System.Drawing.Point)
        Me.lblShortcutDummy1.Name = "lblShortcutDummy1"
        Me.lblShortcutDummy1.RightToLeft = CType(resources.GetObject("lblShortcutDummy1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblShortcutDummy1.Size = CType(resources.GetObject("lblShortcutDummy1.Size"), System.Drawing.Size)
        Me.lblShortcutDummy1.TabIndex = CType(resources.GetObject("lblShortcutDummy1.TabIndex"), Integer)
        Me.lblShortcutDummy1.Text = resources.GetString("lblShortcutDummy1.Text")
        Me.lblShortcutDummy1.TextAlign = CType(resources.GetObject("lblShortcutDummy1.TextAlign"), System.Drawing.ContentAlignment)
        Me.totGeneral.SetToolTip(Me.lblShortcutDummy1, resources.GetString("lblShortcutDummy1.ToolTip"))
        Me.lblShortcutDummy1.Visible = CType(resources.GetObject("lblShortcutDummy1.Visible"), Boolean)
        '
        'splLeftRight1
        '
        Me.splLeftRight1.AccessibleDescription = resources.GetString("splLeftRight1.AccessibleDescription")
        Me.splLeftRight1.AccessibleName = resources.GetString("splLeftRight1.AccessibleName")
        Me.splLeftRight1.Anchor = CType(resources.GetObject("splLeftRight1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.splLeftRight1.BackgroundImage = CType(resources.GetObject("splLeftRight1.BackgroundImage"), System.Drawing.Image)
        Me.splLeftRight1.Dock = CType(resources.GetObject("splLeftRight1.Dock"), System.Windows.Forms.DockStyle)
        Me.splLeftRight1.Enabled = CType(resources.GetObject("splLeftRight1.Enabled"), Boolean)
        Me.splLeftRight1.Font = CType(resources.GetObject("splLeftRight1.Font"), System.Drawing.Font)
        Me.splLeftRight1.ImeMode = CType(resources.GetObject("splLeftRight1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.splLeftRight1.Location = CType(resources.GetObject("splLeftRight1.Location"), System.Drawing.Point)
        Me.splLeftRight1.MinExtra = CType(resources.GetObject("splLeftRight1.MinExtra"), Integer)
        Me.splLeftRight1.MinSize = CType(resources.GetObject("splLeftRight1.MinSize"), Integer)
        Me.splLeftRight1.Name = "splLeftRight1"
        Me.splLeftRight1.RightToLeft = CType(resources.GetObject("splLeftRight1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.splLeftRight1.Size = CType(resources.GetObject("splLeftRight1.Size"), System.Drawing.Size)
        Me.splLeftRight1.TabIndex = CType(resources.GetObject("splLeftRight1.TabIndex"), Integer)
        Me.splLeftRight1.TabStop = False
        Me.totGeneral.SetToolTip(Me.splLeftRight1, resources.GetString("splLeftRight1.ToolTip"))
        Me.splLeftRight1.Visible = CType(resources.GetObject("splLeftRight1.Visible"), Boolean)
        '
        'palLeftMain
        '
        Me.palLeftMain.AccessibleDescription = resources.GetString("palLeftMain.AccessibleDescription")
        Me.palLeftMain.AccessibleName = resources.GetString("palLeftMain.AccessibleName")
        Me.palLeftMain.Anchor = CType(resources.GetObject("palLeftMain.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.palLeftMain.AutoScroll = CType(resources.GetObject("palLeftMain.AutoScroll"), Boolean)
        Me.palLeftMain.AutoScrollMargin = CType(resources.GetObject("palLeftMain.AutoScrollMargin"), System.Drawing.Size)
        Me.palLeftMain.AutoScrollMinSize = CType(resources.GetObject("palLeftMain.AutoScrollMinSize"), System.Drawing.Size)
        Me.palLeftMain.BackgroundImage = CType(resources.GetObject("palLeftMain.BackgroundImage"), System.Drawing.Image)
        Me.palLeftMain.Controls.Add(Me.palLeftMain_EditMode)
        Me.palLeftMain.Controls.Add(Me.palLeftMain_FileList)
        Me.palLeftMain.Dock = CType(resources.GetObject("palLeftMain.Dock"), System.Windows.Forms.DockStyle)
        Me.palLeftMain.DockPadding.Left = 2
        Me.palLeftMain.DockPadding.Top = 2
        Me.palLeftMain.Enabled = CType(resources.GetObject("palLeftMain.Enabled"), Boolean)
        Me.palLeftMain.Font = CType(resources.GetObject("palLeftMain.Font"), System.Drawing.Font)
        Me.palLeftMain.ForeColor = System.Drawing.SystemColors.ControlText
        Me.palLeftMain.ImeMode = CType(resources.GetObject("palLeftMain.ImeMode"), System.Windows.Forms.ImeMode)
        Me.palLeftMain.Location = CType(resources.GetObject("palLeftMain.Location"), System.Drawing.Point)
        Me.palLeftMain.Name = "palLeftMain"
        Me.palLeftMain.RightToLeft = CType(resources.GetObject("palLeftMain.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.palLeftMain.Size = CType(resources.GetObject("palLeftMain.Size"), System.Drawing.Size)
        Me.palLeftMain.TabIndex = CType(resources.GetObject("palLeftMain.TabIndex"), Integer)
        Me.palLeftMain.Text = resources.GetString("palLeftMain.Text")
        Me.totGeneral.SetToolTip(Me.palLeftMain, resources.GetString("palLeftMain.ToolTip"))
        Me.palLeftMain.Visible = CType(resources.GetObject("palLeftMain.Visible"), Boolean)
        '
        'palLeftMain_EditMode
        '
        Me.palLeftMain_EditMode.AccessibleDescription = resources.GetString("palLeftMain_EditMode.AccessibleDescription")
        Me.palLeftMain_EditMode.AccessibleName = resources.GetString("palLeftMain_EditMode.AccessibleName")
        Me.palLeftMain_EditMode.Anchor = CType(resources.GetObject("palLeftMain_EditMode.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.palLeftMain_EditMode.AutoScroll = CType(resources.GetObject("palLeftMain_EditMode.AutoScroll"), Boolean)
        Me.palLeftMain_EditMode.AutoScrollMargin = CType(resources.GetObject("palLeftMain_EditMode.AutoScrollMargin"), System.Drawing.Size)
        Me.palLeftMain_EditMode.AutoScrollMinSize = CType(resources.GetObject("palLeftMain_EditMode.AutoScrollMinSize"), System.Drawing.Size)
        Me.palLeftMain_EditMode.BackgroundImage = CType(resources.GetObject("palLeftMain_EditMode.BackgroundImage"), System.Drawing.Image)
        Me.palLeftMain_EditMode.Controls.Add(Me.palLeftMain_EditMode_Color)
        Me.palLeftMain_EditMode.Controls.Add(Me.palLeftMain_EditMode_Decorate)
        Me.palLeftMain_EditMode.Controls.Add(Me.palLeftMain_EditMode_Exposure)
        Me.palLeftMain_EditMode.Controls.Add(Me.palLeftMain_EditMode_Size)
        Me.palLeftMain_EditMode.Controls.Add(Me.palLeftMain_EditMode_Effect)
        Me.palLeftMain_EditMode.Controls.Add(Me.palLeftMain_EditMode_Enhance)
        Me.palLeftMain_EditMode.Dock = CType(resources.GetObject("palLeftMain_EditMode.Dock"), System.Windows.Forms.DockStyle)
        Me.palLeftMain_EditMode.Enabled = CType(resources.GetObject("palLeftMain_EditMode.Enabled"), Boolean)
        Me.palLeftMain_EditMode.Font = CType(resources.GetObject("palLeftMain_EditMode.Font"), System.Drawing.Font)
        Me.palLeftMain_EditMode.ImeMode = CType(resources.GetObject("palLeftMain_EditMode.ImeMode"), System.Windows.Forms.ImeMode)
        Me.palLeftMain_EditMode.Location = CType(resources.GetObject("palLeftMain_EditMode.Location"), System.Drawing.Point)
        Me.palLeftMain_EditMode.Name = "palLeftMain_EditMode"
        Me.palLeftMain_EditMode.RightToLeft = CType(resources.GetObject("palLeftMain_EditMode.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.palLeftMain_EditMode.Size = CType(resources.GetObject("palLeftMain_EditMode.Size"), System.Drawing.Size)
        Me.palLeftMain_EditMode.TabIndex = CType(resources.GetObject("palLeftMain_EditMode.TabIndex"), Integer)
        Me.palLeftMain_EditMode.Text = resources.GetString("palLeftMain_EditMode.Text")
        Me.totGeneral.SetToolTip(Me.palLeftMain_EditMode, resources.GetString("palLeftMain_EditMode.ToolTip"))
        Me.palLeftMain_EditMode.Visible = CType(resources.GetObject("palLeftMain_EditMode.Visible"), Boolean)
        '
        'palLeftMain_EditMode_Decorate
        '
        Me.palLeftMain_EditMode_Decorate.AccessibleDescription = resources.GetString("palLeftMain_EditMode_Decorate.AccessibleDescription")
        Me.palLeftMain_EditMode_Decorate.AccessibleName = resources.GetString("palLeftMain_EditMode_Decorate.AccessibleName")
        Me.palLeftMain_EditMode_Decorate.Anchor = CType(resources.GetObject("palLeftMain_EditMode_Decorate.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.palLeftMain_EditMode_Decorate.AutoScroll = CType(resources.GetObject("palLeftMain_EditMode_Decorate.AutoScroll"), Boolean)
        Me.palLeftMain_EditMode_Decorate.AutoScrollMargin = CType(resources.GetObject("palLeftMain_EditMode_Decorate.AutoScrollMargin"), System.Drawing.Size)
        Me.palLeftMain_EditMode_Decorate.AutoScrollMinSize = CType(resources.GetObject("palLeftMain_EditMode_Decorate.AutoScrollMinSize"), System.Drawing.Size)
        Me.palLeftMain_EditMode_Decorate.BackgroundImage = CType(resources.GetObject("palLeftMain_EditMode_Decorate.BackgroundImage"), System.Drawing.Image)
        Me.palLeftMain_EditMode_Decorate.Controls.Add(Me.palDecorate_Main)
        Me.palLeftMain_EditMode_Decorate.Controls.Add(Me.palDecorate_TabButtons)
        Me.palLeftMain_EditMode_Decorate.Controls.Add(Me.lblDecorate_MainTitle)
        Me.palLeftMain_EditMode_Decorate.Dock = CType(resources.GetObject("palLeftMain_EditMode_Decorate.Dock"), System.Windows.Forms.DockStyle)
        Me.palLeftMain_EditMode_Decorate.DockPadding.Top = 1
        Me.palLeftMain_EditMode_Decorate.Enabled = CType(resources.GetObject("palLeftMain_EditMode_Decorate.Enabled"), Boolean)
        Me.palLeftMain_EditMode_Decorate.Font = CType(resources.GetObject("palLeftMain_EditMode_Decorate.Font"), System.Drawing.Font)
        Me.palLeftMain_EditMode_Decorate.ImeMode = CType(resources.GetObject("palLeftMain_EditMode_Decorate.ImeMode"), System.Windows.Forms.ImeMode)
        Me.palLeftMain_EditMode_Decorate.Location = CType(resources.GetObject("palLeftMain_EditMode_Decorate.Location"), System.Drawing.Point)
        Me.palLeftMain_EditMode_Decorate.Name = "palLeftMain_EditMode_Decorate"
        Me.palLeftMain_EditMode_Decorate.RightToLeft = CType(resources.GetObject("palLeftMain_EditMode_Decorate.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.palLeftMain_EditMode_Decorate.Size = CType(resources.GetObject("palLeftMain_EditMode_Decorate.Size"), System.Drawing.Size)
        Me.palLeftMain_EditMode_Decorate.TabIndex = CType(resources.GetObject("palLeftMain_EditMode_Decorate.TabIndex"), Integer)
        Me.palLeftMain_EditMode_Decorate.Text = resources.GetString("palLeftMain_EditMode_Decorate.Text")
        Me.totGeneral.SetToolTip(Me.palLeftMain_EditMode_Decorate, resources.GetString("palLeftMain_EditMode_Decorate.ToolTip"))
        Me.palLeftMain_EditMode_Decorate.Visible = CType(resources.GetObject("palLeftMain_EditMode_Decorate.Visible"), Boolean)
        '
        'palDecorate_Main
        '
        Me.palDecorate_Main.AccessibleDescription = resources.GetString("palDecorate_Main.AccessibleDescription")
        Me.palDecorate_Main.AccessibleName = resources.GetString("palDecorate_Main.AccessibleName")
        Me.palDecorate_Main.Anchor = CType(resources.GetObject("palDecorate_Main.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.palDecorate_Main.AutoScroll = CType(resources.GetObject("palDecorate_Main.AutoScroll"), Boolean)
        Me.palDecorate_Main.AutoScrollMargin = CType(resources.GetObject("palDecorate_Main.AutoScrollMargin"), System.Drawing.Size)
        Me.palDecorate_Main.AutoScrollMinSize = CType(resources.GetObject("palDecorate_Main.AutoScrollMinSize"), System.Drawing.Size)
        Me.palDecorate_Main.BackgroundImage = CType(resources.GetObject("palDecorate_Main.BackgroundImage"), System.Drawing.Image)
        Me.palDecorate_Main.Controls.Add(Me.palDecorate_Caption)
        Me.palDecorate_Main.Controls.Add(Me.palDecorate_Logo)
        Me.palDecorate_Main.Controls.Add(Me.palDecorate_Frame)
        Me.palDecorate_Main.Dock = CType(resources.GetObject("palDecorate_Main.Dock"), System.Windows.Forms.DockStyle)
        Me.palDecorate_Main.DockPadding.Bottom = 3
        Me.palDecorate_Main.DockPadding.Left = 4
        Me.palDecorate_Main.DockPadding.Right = 1
        Me.palDecorate_Main.DockPadding.Top = 2
        Me.palDecorate_Main.Enabled = CType(resources.GetObject("palDecorate_Main.Enabled"), Boolean)
        Me.palDecorate_Main.Font = CType(resources.GetObject("palDecorate_Main.Font"), System.Drawing.Font)
        Me.palDecorate_Main.ImeMode = CType(resources.GetObject("palDecorate_Main.ImeMode"), System.Windows.Forms.ImeMode)
        Me.palDecorate_Main.Location = CType(resources.GetObject("palDecorate_Main.Location"), System.Drawing.Point)
        Me.palDecorate_Main.Name = "palDecorate_Main"
        Me.palDecorate_Main.RightToLeft = CType(resources.GetObject("palDecorate_Main.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.palDecorate_Main.Size = CType(resources.GetObject("palDecorate_Main.Size"), System.Drawing.Size)
        Me.palDecorate_Main.TabIndex = CType(resources.GetObject("palDecorate_Main.TabIndex"), Integer)
        Me.palDecorate_Main.Text = resources.GetString("palDecorate_Main.Text")
        Me.totGeneral.SetToolTip(Me.palDecorate_Main, resources.GetString("palDecorate_Main.ToolTip"))
        Me.palDecorate_Main.Visible = CType(resources.GetObject("palDecorate_Main.Visible"), Boolean)
        '
        'palDecorate_Caption
        '
        Me.palDecorate_Caption.AccessibleDescription = resources.GetString("palDecorate_Caption.AccessibleDescription")
        Me.palDecorate_Caption.AccessibleName = resources.GetString("palDecorate_Caption.AccessibleName")
        Me.palDecorate_Caption.Anchor = CType(resources.GetObject("palDecorate_Caption.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.palDecorate_Caption.AutoScroll = CType(resources.GetObject("palDecorate_Caption.AutoScroll"), Boolean)
        Me.palDecorate_Caption.AutoScrollMargin = CType(resources.GetObject("palDecorate_Caption.AutoScrollMargin"), System.Drawing.Size)
        Me.palDecorate_Caption.AutoScrollMinSize = CType(resources.GetObject("palDecorate_Caption.AutoScrollMinSize"), System.Drawing.Size)
        Me.palDecorate_Caption.BackgroundImage = CType(resources.GetObject("palDecorate_Caption.BackgroundImage"), System.Drawing.Image)
        Me.palDecorate_Caption.Controls.Add(Me.palDecorate_Caption_Apply)
        Me.palDecorate_Caption.Controls.Add(Me.grbDecorate_Caption_Location)
        Me.palDecorate_Caption.Controls.Add(Me.grbTabLCCaption)
        Me.palDecorate_Caption.Dock = CType(resources.GetObject("palDecorate_Caption.Dock"), System.Windows.Forms.DockStyle)
        Me.palDecorate_Caption.Enabled = CType(resources.GetObject("palDecorate_Caption.Enabled"), Boolean)
        Me.palDecorate_Caption.Font = CType(resources.GetObject("palDecorate_Caption.Font"), System.Drawing.Font)
        Me.palDecorate_Caption.ImeMode = CType(resources.GetObject("palDecorate_Caption.ImeMode"), System.Windows.Forms.ImeMode)
        Me.palDecorate_Caption.Location = CType(resources.GetObject("palDecorate_Caption.Location"), System.Drawing.Point)
        Me.palDecorate_Caption.Name = "palDecorate_Caption"
        Me.palDecorate_Caption.RightToLeft = CType(resources.GetObject("palDecorate_Caption.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.palDecorate_Caption.Size = CType(resources.GetObject("palDecorate_Caption.Size"), System.Drawing.Size)
        Me.palDecorate_Caption.TabIndex = CType(resources.GetObject("palDecorate_Caption.TabIndex"), Integer)
        Me.palDecorate_Caption.Text = resources.GetString("palDecorate_Caption.Text")
        Me.totGeneral.SetToolTip(Me.palDecorate_Caption, resources.GetString("palDecorate_Caption.ToolTip"))
        Me.palDecorate_Caption.Visible = CType(resources.GetObject("palDecorate_Caption.Visible"), Boolean)
        '
        'palDecorate_Caption_Apply
        '
        Me.palDecorate_Caption_Apply.AccessibleDescription = resources.GetString("palDecorate_Caption_Apply.AccessibleDescription")
        Me.palDecorate_Caption_Apply.AccessibleName = resources.GetString("palDecorate_Caption_Apply.AccessibleName")
        Me.palDecorate_Caption_Apply.Anchor = CType(resources.GetObject("palDecorate_Caption_Apply.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.palDecorate_Caption_Apply.AutoScroll = CType(resources.GetObject("palDecorate_Caption_Apply.AutoScroll"), Boolean)
        Me.palDecorate_Caption_Apply.AutoScrollMargin = CType(resources.GetObject("palDecorate_Caption_Apply.AutoScrollMargin"), System.Drawing.Size)
        Me.palDecorate_Caption_Apply.AutoScrollMinSize = CType(resources.GetObject("palDecorate_Caption_Apply.AutoScrollMinSize"), System.Drawing.Size)
        Me.palDecorate_Caption_Apply.BackgroundImage = CType(resources.GetObject("palDecorate_Caption_Apply.BackgroundImage"), System.Drawing.Image)
        Me.palDecorate_Caption_Apply.Controls.Add(Me.btnDecorate_Caption_OK)
        Me.palDecorate_Caption_Apply.Dock = CType(resources.GetObject("palDecorate_Caption_Apply.Dock"), System.Windows.Forms.DockStyle)
        Me.palDecorate_Caption_Apply.Enabled = CType(resources.GetObject("palDecorate_Caption_Apply.Enabled"), Boolean)
        Me.palDecorate_Caption_Apply.Font = CType(resources.GetObject("palDecorate_Caption_Apply.Font"), System.Drawing.Font)
        Me.palDecorate_Caption_Apply.ImeMode = CType(resources.GetObject("palDecorate_Caption_Apply.ImeMode"), System.Windows.Forms.ImeMode)
        Me.palDecorate_Caption_Apply.Location = CType(resources.GetObject("palDecorate_Caption_Apply.Location"), System.Drawing.Point)
        Me.palDecorate_Caption_Apply.Name = "palDecorate_Caption_Apply"
        Me.palDecorate_Caption_Apply.RightToLeft = CType(resources.GetObject("palDecorate_Caption_Apply.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.palDecorate_Caption_Apply.Size = CType(resources.GetObject("palDecorate_Caption_Apply.Size"), System.Drawing.Size)
        Me.palDecorate_Caption_Apply.TabIndex = CType(resources.GetObject("palDecorate_Caption_Apply.TabIndex"), Integer)
        Me.palDecorate_Caption_Apply.Text = resources.GetString("palDecorate_Caption_Apply.Text")
        Me.totGeneral.SetToolTip(Me.palDecorate_Caption_Apply, resources.GetString("palDecorate_Caption_Apply.ToolTip"))
        Me.palDecorate_Caption_Apply.Visible = CType(resources.GetObject("palDecorate_Caption_Apply.Visible"), Boolean)
        '
        'btnDecorate_Caption_OK
        '
        Me.btnDecorate_Caption_OK.AccessibleDescription = resources.GetString("btnDecorate_Caption_OK.AccessibleDescription")
        Me.btnDecorate_Caption_OK.AccessibleName = resources.GetString("btnDecorate_Caption_OK.AccessibleName")
    End Sub

End Class
