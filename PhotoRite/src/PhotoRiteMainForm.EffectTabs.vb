#Region "Imports"

Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D
Imports System.Security.Permissions
Imports System.Runtime.InteropServices
Imports System.Math
Imports System.ComponentModel
Imports System.Resources
Imports System.Media.SystemSounds
Imports Microsoft.Win32
Imports PhotoRiteMain.Common
Imports PhotoRiteMain.ImageClass
Imports PhotoRiteMain.Localization
Imports PhotoRiteMain.ProgressForm
Imports PhotoRiteMain.ImageAdjust
Imports System.Data.SqlClient
Imports PhotoRiteMain.WebPublishing
Imports PhotoRiteMain.SingleInstance

#End Region

Partial Public Class PhotoRiteMainForm
    Inherits System.Windows.Forms.Form
    Implements PhotoRiteMain.SingleInstance.ISingleInstanceForm

#Region "Form Designer"
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart23()
        Dim resources As ResourceManager = New ResourceManager(GetType(PhotoRiteMainForm))
        Me.palEffect_TabButtons.AutoScrollMinSize = CType(resources.GetObject("palEffect_TabButtons.AutoScrollMinSize"), Size)
        Me.palEffect_TabButtons.BackgroundImage = CType(resources.GetObject("palEffect_TabButtons.BackgroundImage"), Image)
        Me.palEffect_TabButtons.Controls.Add(Me.palEffect_TabBorder)
        Me.palEffect_TabButtons.Dock = CType(resources.GetObject("palEffect_TabButtons.Dock"), DockStyle)
        Me.palEffect_TabButtons.DockPadding.Left = 4
        Me.palEffect_TabButtons.DockPadding.Right = 2
        Me.palEffect_TabButtons.Enabled = CType(resources.GetObject("palEffect_TabButtons.Enabled"), Boolean)
        Me.palEffect_TabButtons.Font = CType(resources.GetObject("palEffect_TabButtons.Font"), Font)
        Me.palEffect_TabButtons.ImeMode = CType(resources.GetObject("palEffect_TabButtons.ImeMode"), ImeMode)
        Me.palEffect_TabButtons.Location = CType(resources.GetObject("palEffect_TabButtons.Location"), Point)
        Me.palEffect_TabButtons.Name = "palEffect_TabButtons"
        Me.palEffect_TabButtons.RightToLeft = CType(resources.GetObject("palEffect_TabButtons.RightToLeft"), RightToLeft)
        Me.palEffect_TabButtons.Size = CType(resources.GetObject("palEffect_TabButtons.Size"), Size)
        Me.palEffect_TabButtons.TabIndex = CType(resources.GetObject("palEffect_TabButtons.TabIndex"), Integer)
        Me.palEffect_TabButtons.Text = resources.GetString("palEffect_TabButtons.Text")
        Me.totGeneral.SetToolTip(Me.palEffect_TabButtons, resources.GetString("palEffect_TabButtons.ToolTip"))
        Me.palEffect_TabButtons.Visible = CType(resources.GetObject("palEffect_TabButtons.Visible"), Boolean)
        '
        'palEffect_TabBorder
        '
        Me.palEffect_TabBorder.AccessibleDescription = resources.GetString("palEffect_TabBorder.AccessibleDescription")
        Me.palEffect_TabBorder.AccessibleName = resources.GetString("palEffect_TabBorder.AccessibleName")
        Me.palEffect_TabBorder.Anchor = CType(resources.GetObject("palEffect_TabBorder.Anchor"), AnchorStyles)
        Me.palEffect_TabBorder.AutoScroll = CType(resources.GetObject("palEffect_TabBorder.AutoScroll"), Boolean)
        Me.palEffect_TabBorder.AutoScrollMargin = CType(resources.GetObject("palEffect_TabBorder.AutoScrollMargin"), Size)
        Me.palEffect_TabBorder.AutoScrollMinSize = CType(resources.GetObject("palEffect_TabBorder.AutoScrollMinSize"), Size)
        Me.palEffect_TabBorder.BackgroundImage = CType(resources.GetObject("palEffect_TabBorder.BackgroundImage"), Image)
        Me.palEffect_TabBorder.BorderStyle = BorderStyle.FixedSingle
        Me.palEffect_TabBorder.Controls.Add(Me.tabEffect)
        Me.palEffect_TabBorder.Dock = CType(resources.GetObject("palEffect_TabBorder.Dock"), DockStyle)
        Me.palEffect_TabBorder.DockPadding.All = 5
        Me.palEffect_TabBorder.Enabled = CType(resources.GetObject("palEffect_TabBorder.Enabled"), Boolean)
        Me.palEffect_TabBorder.Font = CType(resources.GetObject("palEffect_TabBorder.Font"), Font)
        Me.palEffect_TabBorder.ImeMode = CType(resources.GetObject("palEffect_TabBorder.ImeMode"), ImeMode)
        Me.palEffect_TabBorder.Location = CType(resources.GetObject("palEffect_TabBorder.Location"), Point)
        Me.palEffect_TabBorder.Name = "palEffect_TabBorder"
        Me.palEffect_TabBorder.RightToLeft = CType(resources.GetObject("palEffect_TabBorder.RightToLeft"), RightToLeft)
        Me.palEffect_TabBorder.Size = CType(resources.GetObject("palEffect_TabBorder.Size"), Size)
        Me.palEffect_TabBorder.TabIndex = CType(resources.GetObject("palEffect_TabBorder.TabIndex"), Integer)
        Me.palEffect_TabBorder.Text = resources.GetString("palEffect_TabBorder.Text")
        Me.totGeneral.SetToolTip(Me.palEffect_TabBorder, resources.GetString("palEffect_TabBorder.ToolTip"))
        Me.palEffect_TabBorder.Visible = CType(resources.GetObject("palEffect_TabBorder.Visible"), Boolean)
        '
        'tabEffect
        '
        Me.tabEffect.AccessibleDescription = resources.GetString("tabEffect.AccessibleDescription")
        Me.tabEffect.AccessibleName = resources.GetString("tabEffect.AccessibleName")
        Me.tabEffect.Alignment = CType(resources.GetObject("tabEffect.Alignment"), TabAlignment)
        Me.tabEffect.Anchor = CType(resources.GetObject("tabEffect.Anchor"), AnchorStyles)
        Me.tabEffect.Appearance = CType(resources.GetObject("tabEffect.Appearance"), TabAppearance)
        Me.tabEffect.BackgroundImage = CType(resources.GetObject("tabEffect.BackgroundImage"), Image)
        Me.tabEffect.Controls.Add(Me.tabEffect_Gray)
        Me.tabEffect.Controls.Add(Me.tabEffect_Sepia)
        Me.tabEffect.Controls.Add(Me.tabEffect_SoftLensEffect)
        Me.tabEffect.Controls.Add(Me.tabEffect_SkinCleaner)
        Me.tabEffect.Controls.Add(Me.tabEffect_MagicMirror)
        Me.tabEffect.Controls.Add(Me.tabEffect_SlimUp)
        Me.tabEffect.Controls.Add(Me.tabEffect_Invert)
        Me.tabEffect.Dock = CType(resources.GetObject("tabEffect.Dock"), DockStyle)
        Me.tabEffect.Enabled = CType(resources.GetObject("tabEffect.Enabled"), Boolean)
        Me.tabEffect.Font = CType(resources.GetObject("tabEffect.Font"), Font)
        Me.tabEffect.HotTrack = True
        Me.tabEffect.ImageList = Me.imlTabControl
        Me.tabEffect.ImeMode = CType(resources.GetObject("tabEffect.ImeMode"), ImeMode)
        Me.tabEffect.ItemSize = CType(resources.GetObject("tabEffect.ItemSize"), Size)
        Me.tabEffect.Location = CType(resources.GetObject("tabEffect.Location"), Point)
        Me.tabEffect.Multiline = True
        Me.tabEffect.Name = "tabEffect"
        Me.tabEffect.Padding = CType(resources.GetObject("tabEffect.Padding"), Point)
        Me.tabEffect.RightToLeft = CType(resources.GetObject("tabEffect.RightToLeft"), RightToLeft)
        Me.tabEffect.SelectedIndex = 0
        Me.tabEffect.ShowToolTips = CType(resources.GetObject("tabEffect.ShowToolTips"), Boolean)
        Me.tabEffect.Size = CType(resources.GetObject("tabEffect.Size"), Size)
        Me.tabEffect.SizeMode = TabSizeMode.Fixed
        Me.tabEffect.TabIndex = CType(resources.GetObject("tabEffect.TabIndex"), Integer)
        Me.tabEffect.Text = resources.GetString("tabEffect.Text")
        Me.totGeneral.SetToolTip(Me.tabEffect, resources.GetString("tabEffect.ToolTip"))
        Me.tabEffect.Visible = CType(resources.GetObject("tabEffect.Visible"), Boolean)
        '
        'tabEffect_Gray
        '
        Me.tabEffect_Gray.AccessibleDescription = resources.GetString("tabEffect_Gray.AccessibleDescription")
        Me.tabEffect_Gray.AccessibleName = resources.GetString("tabEffect_Gray.AccessibleName")
        Me.tabEffect_Gray.Anchor = CType(resources.GetObject("tabEffect_Gray.Anchor"), AnchorStyles)
        Me.tabEffect_Gray.AutoScroll = CType(resources.GetObject("tabEffect_Gray.AutoScroll"), Boolean)
        Me.tabEffect_Gray.AutoScrollMargin = CType(resources.GetObject("tabEffect_Gray.AutoScrollMargin"), Size)
        Me.tabEffect_Gray.AutoScrollMinSize = CType(resources.GetObject("tabEffect_Gray.AutoScrollMinSize"), Size)
        Me.tabEffect_Gray.BackgroundImage = CType(resources.GetObject("tabEffect_Gray.BackgroundImage"), Image)
        Me.tabEffect_Gray.Dock = CType(resources.GetObject("tabEffect_Gray.Dock"), DockStyle)
        Me.tabEffect_Gray.Enabled = CType(resources.GetObject("tabEffect_Gray.Enabled"), Boolean)
        Me.tabEffect_Gray.Font = CType(resources.GetObject("tabEffect_Gray.Font"), Font)
        Me.tabEffect_Gray.ImageIndex = CType(resources.GetObject("tabEffect_Gray.ImageIndex"), Integer)
        Me.tabEffect_Gray.ImeMode = CType(resources.GetObject("tabEffect_Gray.ImeMode"), ImeMode)
        Me.tabEffect_Gray.Location = CType(resources.GetObject("tabEffect_Gray.Location"), Point)
        Me.tabEffect_Gray.Name = "tabEffect_Gray"
        Me.tabEffect_Gray.RightToLeft = CType(resources.GetObject("tabEffect_Gray.RightToLeft"), RightToLeft)
        Me.tabEffect_Gray.Size = CType(resources.GetObject("tabEffect_Gray.Size"), Size)
        Me.tabEffect_Gray.TabIndex = CType(resources.GetObject("tabEffect_Gray.TabIndex"), Integer)
        Me.tabEffect_Gray.Text = resources.GetString("tabEffect_Gray.Text")
        Me.totGeneral.SetToolTip(Me.tabEffect_Gray, resources.GetString("tabEffect_Gray.ToolTip"))
        Me.tabEffect_Gray.ToolTipText = resources.GetString("tabEffect_Gray.ToolTipText")
        Me.tabEffect_Gray.Visible = CType(resources.GetObject("tabEffect_Gray.Visible"), Boolean)
        '
        'tabEffect_Sepia
        '
        Me.tabEffect_Sepia.AccessibleDescription = resources.GetString("tabEffect_Sepia.AccessibleDescription")
        Me.tabEffect_Sepia.AccessibleName = resources.GetString("tabEffect_Sepia.AccessibleName")
        Me.tabEffect_Sepia.Anchor = CType(resources.GetObject("tabEffect_Sepia.Anchor"), AnchorStyles)
        Me.tabEffect_Sepia.AutoScroll = CType(resources.GetObject("tabEffect_Sepia.AutoScroll"), Boolean)
        Me.tabEffect_Sepia.AutoScrollMargin = CType(resources.GetObject("tabEffect_Sepia.AutoScrollMargin"), Size)
        Me.tabEffect_Sepia.AutoScrollMinSize = CType(resources.GetObject("tabEffect_Sepia.AutoScrollMinSize"), Size)
        Me.tabEffect_Sepia.BackgroundImage = CType(resources.GetObject("tabEffect_Sepia.BackgroundImage"), Image)
        Me.tabEffect_Sepia.Dock = CType(resources.GetObject("tabEffect_Sepia.Dock"), DockStyle)
        Me.tabEffect_Sepia.Enabled = CType(resources.GetObject("tabEffect_Sepia.Enabled"), Boolean)
        Me.tabEffect_Sepia.Font = CType(resources.GetObject("tabEffect_Sepia.Font"), Font)
        Me.tabEffect_Sepia.ImageIndex = CType(resources.GetObject("tabEffect_Sepia.ImageIndex"), Integer)
        Me.tabEffect_Sepia.ImeMode = CType(resources.GetObject("tabEffect_Sepia.ImeMode"), ImeMode)
        Me.tabEffect_Sepia.Location = CType(resources.GetObject("tabEffect_Sepia.Location"), Point)
        Me.tabEffect_Sepia.Name = "tabEffect_Sepia"
        Me.tabEffect_Sepia.RightToLeft = CType(resources.GetObject("tabEffect_Sepia.RightToLeft"), RightToLeft)
        Me.tabEffect_Sepia.Size = CType(resources.GetObject("tabEffect_Sepia.Size"), Size)
        Me.tabEffect_Sepia.TabIndex = CType(resources.GetObject("tabEffect_Sepia.TabIndex"), Integer)
        Me.tabEffect_Sepia.Text = resources.GetString("tabEffect_Sepia.Text")
        Me.totGeneral.SetToolTip(Me.tabEffect_Sepia, resources.GetString("tabEffect_Sepia.ToolTip"))
        Me.tabEffect_Sepia.ToolTipText = resources.GetString("tabEffect_Sepia.ToolTipText")
        Me.tabEffect_Sepia.Visible = CType(resources.GetObject("tabEffect_Sepia.Visible"), Boolean)
        '
        'tabEffect_SoftLensEffect
        '
        Me.tabEffect_SoftLensEffect.AccessibleDescription = resources.GetString("tabEffect_SoftLensEffect.AccessibleDescription")
        Me.tabEffect_SoftLensEffect.AccessibleName = resources.GetString("tabEffect_SoftLensEffect.AccessibleName")
        Me.tabEffect_SoftLensEffect.Anchor = CType(resources.GetObject("tabEffect_SoftLensEffect.Anchor"), AnchorStyles)
        Me.tabEffect_SoftLensEffect.AutoScroll = CType(resources.GetObject("tabEffect_SoftLensEffect.AutoScroll"), Boolean)
        Me.tabEffect_SoftLensEffect.AutoScrollMargin = CType(resources.GetObject("tabEffect_SoftLensEffect.AutoScrollMargin"), Size)
        Me.tabEffect_SoftLensEffect.AutoScrollMinSize = CType(resources.GetObject("tabEffect_SoftLensEffect.AutoScrollMinSize"), Size)
        Me.tabEffect_SoftLensEffect.BackgroundImage = CType(resources.GetObject("tabEffect_SoftLensEffect.BackgroundImage"), Image)
        Me.tabEffect_SoftLensEffect.Dock = CType(resources.GetObject("tabEffect_SoftLensEffect.Dock"), DockStyle)
        Me.tabEffect_SoftLensEffect.Enabled = CType(resources.GetObject("tabEffect_SoftLensEffect.Enabled"), Boolean)
        Me.tabEffect_SoftLensEffect.Font = CType(resources.GetObject("tabEffect_SoftLensEffect.Font"), Font)
        Me.tabEffect_SoftLensEffect.ImageIndex = CType(resources.GetObject("tabEffect_SoftLensEffect.ImageIndex"), Integer)
        Me.tabEffect_SoftLensEffect.ImeMode = CType(resources.GetObject("tabEffect_SoftLensEffect.ImeMode"), ImeMode)
        Me.tabEffect_SoftLensEffect.Location = CType(resources.GetObject("tabEffect_SoftLensEffect.Location"), Point)
        Me.tabEffect_SoftLensEffect.Name = "tabEffect_SoftLensEffect"
        Me.tabEffect_SoftLensEffect.RightToLeft = CType(resources.GetObject("tabEffect_SoftLensEffect.RightToLeft"), RightToLeft)
        Me.tabEffect_SoftLensEffect.Size = CType(resources.GetObject("tabEffect_SoftLensEffect.Size"), Size)
        Me.tabEffect_SoftLensEffect.TabIndex = CType(resources.GetObject("tabEffect_SoftLensEffect.TabIndex"), Integer)
        Me.tabEffect_SoftLensEffect.Text = resources.GetString("tabEffect_SoftLensEffect.Text")
        Me.totGeneral.SetToolTip(Me.tabEffect_SoftLensEffect, resources.GetString("tabEffect_SoftLensEffect.ToolTip"))
        Me.tabEffect_SoftLensEffect.ToolTipText = resources.GetString("tabEffect_SoftLensEffect.ToolTipText")
        Me.tabEffect_SoftLensEffect.Visible = CType(resources.GetObject("tabEffect_SoftLensEffect.Visible"), Boolean)
        '
        'tabEffect_SkinCleaner
        '
        Me.tabEffect_SkinCleaner.AccessibleDescription = resources.GetString("tabEffect_SkinCleaner.AccessibleDescription")
        Me.tabEffect_SkinCleaner.AccessibleName = resources.GetString("tabEffect_SkinCleaner.AccessibleName")
        Me.tabEffect_SkinCleaner.Anchor = CType(resources.GetObject("tabEffect_SkinCleaner.Anchor"), AnchorStyles)
        Me.tabEffect_SkinCleaner.AutoScroll = CType(resources.GetObject("tabEffect_SkinCleaner.AutoScroll"), Boolean)
        Me.tabEffect_SkinCleaner.AutoScrollMargin = CType(resources.GetObject("tabEffect_SkinCleaner.AutoScrollMargin"), Size)
        Me.tabEffect_SkinCleaner.AutoScrollMinSize = CType(resources.GetObject("tabEffect_SkinCleaner.AutoScrollMinSize"), Size)
        Me.tabEffect_SkinCleaner.BackgroundImage = CType(resources.GetObject("tabEffect_SkinCleaner.BackgroundImage"), Image)
        Me.tabEffect_SkinCleaner.Dock = CType(resources.GetObject("tabEffect_SkinCleaner.Dock"), DockStyle)
        Me.tabEffect_SkinCleaner.Enabled = CType(resources.GetObject("tabEffect_SkinCleaner.Enabled"), Boolean)
        Me.tabEffect_SkinCleaner.Font = CType(resources.GetObject("tabEffect_SkinCleaner.Font"), Font)
        Me.tabEffect_SkinCleaner.ImageIndex = CType(resources.GetObject("tabEffect_SkinCleaner.ImageIndex"), Integer)
        Me.tabEffect_SkinCleaner.ImeMode = CType(resources.GetObject("tabEffect_SkinCleaner.ImeMode"), ImeMode)
        Me.tabEffect_SkinCleaner.Location = CType(resources.GetObject("tabEffect_SkinCleaner.Location"), Point)
        Me.tabEffect_SkinCleaner.Name = "tabEffect_SkinCleaner"
        Me.tabEffect_SkinCleaner.RightToLeft = CType(resources.GetObject("tabEffect_SkinCleaner.RightToLeft"), RightToLeft)
        Me.tabEffect_SkinCleaner.Size = CType(resources.GetObject("tabEffect_SkinCleaner.Size"), Size)
        Me.tabEffect_SkinCleaner.TabIndex = CType(resources.GetObject("tabEffect_SkinCleaner.TabIndex"), Integer)
        Me.tabEffect_SkinCleaner.Text = resources.GetString("tabEffect_SkinCleaner.Text")
        Me.totGeneral.SetToolTip(Me.tabEffect_SkinCleaner, resources.GetString("tabEffect_SkinCleaner.ToolTip"))
        Me.tabEffect_SkinCleaner.ToolTipText = resources.GetString("tabEffect_SkinCleaner.ToolTipText")
        Me.tabEffect_SkinCleaner.Visible = CType(resources.GetObject("tabEffect_SkinCleaner.Visible"), Boolean)
        '
        'tabEffect_MagicMirror
        '
        Me.tabEffect_MagicMirror.AccessibleDescription = resources.GetString("tabEffect_MagicMirror.AccessibleDescription")
        Me.tabEffect_MagicMirror.AccessibleName = resources.GetString("tabEffect_MagicMirror.AccessibleName")
        Me.tabEffect_MagicMirror.Anchor = CType(resources.GetObject("tabEffect_MagicMirror.Anchor"), AnchorStyles)
        Me.tabEffect_MagicMirror.AutoScroll = CType(resources.GetObject("tabEffect_MagicMirror.AutoScroll"), Boolean)
        Me.tabEffect_MagicMirror.AutoScrollMargin = CType(resources.GetObject("tabEffect_MagicMirror.AutoScrollMargin"), Size)
        Me.tabEffect_MagicMirror.AutoScrollMinSize = CType(resources.GetObject("tabEffect_MagicMirror.AutoScrollMinSize"), Size)
        Me.tabEffect_MagicMirror.BackgroundImage = CType(resources.GetObject("tabEffect_MagicMirror.BackgroundImage"), Image)
        Me.tabEffect_MagicMirror.Dock = CType(resources.GetObject("tabEffect_MagicMirror.Dock"), DockStyle)
        Me.tabEffect_MagicMirror.Enabled = CType(resources.GetObject("tabEffect_MagicMirror.Enabled"), Boolean)
        Me.tabEffect_MagicMirror.Font = CType(resources.GetObject("tabEffect_MagicMirror.Font"), Font)
        Me.tabEffect_MagicMirror.ImageIndex = CType(resources.GetObject("tabEffect_MagicMirror.ImageIndex"), Integer)
        Me.tabEffect_MagicMirror.ImeMode = CType(resources.GetObject("tabEffect_MagicMirror.ImeMode"), ImeMode)
        Me.tabEffect_MagicMirror.Location = CType(resources.GetObject("tabEffect_MagicMirror.Location"), Point)
        Me.tabEffect_MagicMirror.Name = "tabEffect_MagicMirror"
        Me.tabEffect_MagicMirror.RightToLeft = CType(resources.GetObject("tabEffect_MagicMirror.RightToLeft"), RightToLeft)
        Me.tabEffect_MagicMirror.Size = CType(resources.GetObject("tabEffect_MagicMirror.Size"), Size)
        Me.tabEffect_MagicMirror.TabIndex = CType(resources.GetObject("tabEffect_MagicMirror.TabIndex"), Integer)
        Me.tabEffect_MagicMirror.Text = resources.GetString("tabEffect_MagicMirror.Text")
        Me.totGeneral.SetToolTip(Me.tabEffect_MagicMirror, resources.GetString("tabEffect_MagicMirror.ToolTip"))
        Me.tabEffect_MagicMirror.ToolTipText = resources.GetString("tabEffect_MagicMirror.ToolTipText")
        Me.tabEffect_MagicMirror.Visible = CType(resources.GetObject("tabEffect_MagicMirror.Visible"), Boolean)
        '
        'tabEffect_SlimUp
        '
        Me.tabEffect_SlimUp.AccessibleDescription = resources.GetString("tabEffect_SlimUp.AccessibleDescription")
        Me.tabEffect_SlimUp.AccessibleName = resources.GetString("tabEffect_SlimUp.AccessibleName")
        Me.tabEffect_SlimUp.Anchor = CType(resources.GetObject("tabEffect_SlimUp.Anchor"), AnchorStyles)
        Me.tabEffect_SlimUp.AutoScroll = CType(resources.GetObject("tabEffect_SlimUp.AutoScroll"), Boolean)
        Me.tabEffect_SlimUp.AutoScrollMargin = CType(resources.GetObject("tabEffect_SlimUp.AutoScrollMargin"), Size)
        Me.tabEffect_SlimUp.AutoScrollMinSize = CType(resources.GetObject("tabEffect_SlimUp.AutoScrollMinSize"), Size)
        Me.tabEffect_SlimUp.BackgroundImage = CType(resources.GetObject("tabEffect_SlimUp.BackgroundImage"), Image)
        Me.tabEffect_SlimUp.Dock = CType(resources.GetObject("tabEffect_SlimUp.Dock"), DockStyle)
        Me.tabEffect_SlimUp.Enabled = CType(resources.GetObject("tabEffect_SlimUp.Enabled"), Boolean)
        Me.tabEffect_SlimUp.Font = CType(resources.GetObject("tabEffect_SlimUp.Font"), Font)
        Me.tabEffect_SlimUp.ImageIndex = CType(resources.GetObject("tabEffect_SlimUp.ImageIndex"), Integer)
        Me.tabEffect_SlimUp.ImeMode = CType(resources.GetObject("tabEffect_SlimUp.ImeMode"), ImeMode)
        Me.tabEffect_SlimUp.Location = CType(resources.GetObject("tabEffect_SlimUp.Location"), Point)
        Me.tabEffect_SlimUp.Name = "tabEffect_SlimUp"
        Me.tabEffect_SlimUp.RightToLeft = CType(resources.GetObject("tabEffect_SlimUp.RightToLeft"), RightToLeft)
        Me.tabEffect_SlimUp.Size = CType(resources.GetObject("tabEffect_SlimUp.Size"), Size)
        Me.tabEffect_SlimUp.TabIndex = CType(resources.GetObject("tabEffect_SlimUp.TabIndex"), Integer)
        Me.tabEffect_SlimUp.Text = resources.GetString("tabEffect_SlimUp.Text")
        Me.totGeneral.SetToolTip(Me.tabEffect_SlimUp, resources.GetString("tabEffect_SlimUp.ToolTip"))
        Me.tabEffect_SlimUp.ToolTipText = resources.GetString("tabEffect_SlimUp.ToolTipText")
        Me.tabEffect_SlimUp.Visible = CType(resources.GetObject("tabEffect_SlimUp.Visible"), Boolean)
        '
        'tabEffect_Invert
        '
        Me.tabEffect_Invert.AccessibleDescription = resources.GetString("tabEffect_Invert.AccessibleDescription")
        Me.tabEffect_Invert.AccessibleName = resources.GetString("tabEffect_Invert.AccessibleName")
        Me.tabEffect_Invert.Anchor = CType(resources.GetObject("tabEffect_Invert.Anchor"), AnchorStyles)
        Me.tabEffect_Invert.AutoScroll = CType(resources.GetObject("tabEffect_Invert.AutoScroll"), Boolean)
        Me.tabEffect_Invert.AutoScrollMargin = CType(resources.GetObject("tabEffect_Invert.AutoScrollMargin"), Size)
        Me.tabEffect_Invert.AutoScrollMinSize = CType(resources.GetObject("tabEffect_Invert.AutoScrollMinSize"), Size)
        Me.tabEffect_Invert.BackgroundImage = CType(resources.GetObject("tabEffect_Invert.BackgroundImage"), Image)
        Me.tabEffect_Invert.Dock = CType(resources.GetObject("tabEffect_Invert.Dock"), DockStyle)
        Me.tabEffect_Invert.Enabled = CType(resources.GetObject("tabEffect_Invert.Enabled"), Boolean)
        Me.tabEffect_Invert.Font = CType(resources.GetObject("tabEffect_Invert.Font"), Font)
        Me.tabEffect_Invert.ImageIndex = CType(resources.GetObject("tabEffect_Invert.ImageIndex"), Integer)
        Me.tabEffect_Invert.ImeMode = CType(resources.GetObject("tabEffect_Invert.ImeMode"), ImeMode)
        Me.tabEffect_Invert.Location = CType(resources.GetObject("tabEffect_Invert.Location"), Point)
        Me.tabEffect_Invert.Name = "tabEffect_Invert"
        Me.tabEffect_Invert.RightToLeft = CType(resources.GetObject("tabEffect_Invert.RightToLeft"), RightToLeft)
        Me.tabEffect_Invert.Size = CType(resources.GetObject("tabEffect_Invert.Size"), Size)
        Me.tabEffect_Invert.TabIndex = CType(resources.GetObject("tabEffect_Invert.TabIndex"), Integer)
        Me.tabEffect_Invert.Text = resources.GetString("tabEffect_Invert.Text")
        Me.totGeneral.SetToolTip(Me.tabEffect_Invert, resources.GetString("tabEffect_Invert.ToolTip"))
        Me.tabEffect_Invert.ToolTipText = resources.GetString("tabEffect_Invert.ToolTipText")
        Me.tabEffect_Invert.Visible = CType(resources.GetObject("tabEffect_Invert.Visible"), Boolean)
        '
        'lblEffect_Title
        '
        Me.lblEffect_Title.AccessibleDescription = resources.GetString("lblEffect_Title.AccessibleDescription")
        Me.lblEffect_Title.AccessibleName = resources.GetString("lblEffect_Title.AccessibleName")
        Me.lblEffect_Title.Anchor = CType(resources.GetObject("lblEffect_Title.Anchor"), AnchorStyles)
        Me.lblEffect_Title.AutoSize = CType(resources.GetObject("lblEffect_Title.AutoSize"), Boolean)
        Me.lblEffect_Title.Dock = CType(resources.GetObject("lblEffect_Title.Dock"), DockStyle)
        Me.lblEffect_Title.Enabled = CType(resources.GetObject("lblEffect_Title.Enabled"), Boolean)
        Me.lblEffect_Title.Font = CType(resources.GetObject("lblEffect_Title.Font"), Font)
        Me.lblEffect_Title.ForeColor = System.Drawing.Color.Black
        Me.lblEffect_Title.Image = CType(resources.GetObject("lblEffect_Title.Image"), Image)
        Me.lblEffect_Title.ImageAlign = CType(resources.GetObject("lblEffect_Title.ImageAlign"), ContentAlignment)
        Me.lblEffect_Title.ImageIndex = CType(resources.GetObject("lblEffect_Title.ImageIndex"), Integer)
        Me.lblEffect_Title.ImageList = Me.imlTabBar
        Me.lblEffect_Title.ImeMode = CType(resources.GetObject("lblEffect_Title.ImeMode"), ImeMode)
        Me.lblEffect_Title.Location = CType(resources.GetObject("lblEffect_Title.Location"), Point)
        Me.lblEffect_Title.Name = "lblEffect_Title"
        Me.lblEffect_Title.RightToLeft = CType(resources.GetObject("lblEffect_Title.RightToLeft"), RightToLeft)
        Me.lblEffect_Title.Size = CType(resources.GetObject("lblEffect_Title.Size"), Size)
        Me.lblEffect_Title.TabIndex = CType(resources.GetObject("lblEffect_Title.TabIndex"), Integer)
        Me.lblEffect_Title.Text = resources.GetString("lblEffect_Title.Text")
        Me.lblEffect_Title.TextAlign = CType(resources.GetObject("lblEffect_Title.TextAlign"), ContentAlignment)
        Me.totGeneral.SetToolTip(Me.lblEffect_Title, resources.GetString("lblEffect_Title.ToolTip"))
        Me.lblEffect_Title.Visible = CType(resources.GetObject("lblEffect_Title.Visible"), Boolean)
        '
        'palLeftMain_EditMode_Enhance
        '
        Me.palLeftMain_EditMode_Enhance.AccessibleDescription = resources.GetString("palLeftMain_EditMode_Enhance.AccessibleDescription")
        Me.palLeftMain_EditMode_Enhance.AccessibleName = resources.GetString("palLeftMain_EditMode_Enhance.AccessibleName")
        Me.palLeftMain_EditMode_Enhance.Anchor = CType(resources.GetObject("palLeftMain_EditMode_Enhance.Anchor"), AnchorStyles)
        Me.palLeftMain_EditMode_Enhance.AutoScroll = CType(resources.GetObject("palLeftMain_EditMode_Enhance.AutoScroll"), Boolean)
        Me.palLeftMain_EditMode_Enhance.AutoScrollMargin = CType(resources.GetObject("palLeftMain_EditMode_Enhance.AutoScrollMargin"), Size)
        Me.palLeftMain_EditMode_Enhance.AutoScrollMinSize = CType(resources.GetObject("palLeftMain_EditMode_Enhance.AutoScrollMinSize"), Size)
        Me.palLeftMain_EditMode_Enhance.BackgroundImage = CType(resources.GetObject("palLeftMain_EditMode_Enhance.BackgroundImage"), Image)
        Me.palLeftMain_EditMode_Enhance.Controls.Add(Me.palEnhance_Main)
        Me.palLeftMain_EditMode_Enhance.Controls.Add(Me.palEnhance_TabButtons)
        Me.palLeftMain_EditMode_Enhance.Controls.Add(Me.lblEnhance_MainTitle)
        Me.palLeftMain_EditMode_Enhance.Dock = CType(resources.GetObject("palLeftMain_EditMode_Enhance.Dock"), DockStyle)
        Me.palLeftMain_EditMode_Enhance.DockPadding.Top = 1
        Me.palLeftMain_EditMode_Enhance.Enabled = CType(resources.GetObject("palLeftMain_EditMode_Enhance.Enabled"), Boolean)
        Me.palLeftMain_EditMode_Enhance.Font = CType(resources.GetObject("palLeftMain_EditMode_Enhance.Font"), Font)
        Me.palLeftMain_EditMode_Enhance.ImeMode = CType(resources.GetObject("palLeftMain_EditMode_Enhance.ImeMode"), ImeMode)
        Me.palLeftMain_EditMode_Enhance.Location = CType(resources.GetObject("palLeftMain_EditMode_Enhance.Location"), Point)
        Me.palLeftMain_EditMode_Enhance.Name = "palLeftMain_EditMode_Enhance"
        Me.palLeftMain_EditMode_Enhance.RightToLeft = CType(resources.GetObject("palLeftMain_EditMode_Enhance.RightToLeft"), RightToLeft)
        Me.palLeftMain_EditMode_Enhance.Size = CType(resources.GetObject("palLeftMain_EditMode_Enhance.Size"), Size)
        Me.palLeftMain_EditMode_Enhance.TabIndex = CType(resources.GetObject("palLeftMain_EditMode_Enhance.TabIndex"), Integer)
        Me.palLeftMain_EditMode_Enhance.Text = resources.GetString("palLeftMain_EditMode_Enhance.Text")
        Me.totGeneral.SetToolTip(Me.palLeftMain_EditMode_Enhance, resources.GetString("palLeftMain_EditMode_Enhance.ToolTip"))
        Me.palLeftMain_EditMode_Enhance.Visible = CType(resources.GetObject("palLeftMain_EditMode_Enhance.Visible"), Boolean)
        '
        'palEnhance_Main
        '
        Me.palEnhance_Main.AccessibleDescription = resources.GetString("palEnhance_Main.AccessibleDescription")
        Me.palEnhance_Main.AccessibleName = resources.GetString("palEnhance_Main.AccessibleName")
        Me.palEnhance_Main.Anchor = CType(resources.GetObject("palEnhance_Main.Anchor"), AnchorStyles)
        Me.palEnhance_Main.AutoScroll = CType(resources.GetObject("palEnhance_Main.AutoScroll"), Boolean)
        Me.palEnhance_Main.AutoScrollMargin = CType(resources.GetObject("palEnhance_Main.AutoScrollMargin"), Size)
        Me.palEnhance_Main.AutoScrollMinSize = CType(resources.GetObject("palEnhance_Main.AutoScrollMinSize"), Size)
        Me.palEnhance_Main.BackgroundImage = CType(resources.GetObject("palEnhance_Main.BackgroundImage"), Image)
        Me.palEnhance_Main.Controls.Add(Me.grbExposure_Contrast)
        Me.palEnhance_Main.Controls.Add(Me.grbEnhance_Sharp)
        Me.palEnhance_Main.Controls.Add(Me.grbEnhance_Noise)
        Me.palEnhance_Main.Dock = CType(resources.GetObject("palEnhance_Main.Dock"), DockStyle)
        Me.palEnhance_Main.DockPadding.Bottom = 3
        Me.palEnhance_Main.DockPadding.Left = 4
        Me.palEnhance_Main.DockPadding.Right = 1
        Me.palEnhance_Main.DockPadding.Top = 2
        Me.palEnhance_Main.Enabled = CType(resources.GetObject("palEnhance_Main.Enabled"), Boolean)
        Me.palEnhance_Main.Font = CType(resources.GetObject("palEnhance_Main.Font"), Font)
        Me.palEnhance_Main.ImeMode = CType(resources.GetObject("palEnhance_Main.ImeMode"), ImeMode)
        Me.palEnhance_Main.Location = CType(resources.GetObject("palEnhance_Main.Location"), Point)
        Me.palEnhance_Main.Name = "palEnhance_Main"
        Me.palEnhance_Main.RightToLeft = CType(resources.GetObject("palEnhance_Main.RightToLeft"), RightToLeft)
        Me.palEnhance_Main.Size = CType(resources.GetObject("palEnhance_Main.Size"), Size)
        Me.palEnhance_Main.TabIndex = CType(resources.GetObject("palEnhance_Main.TabIndex"), Integer)
        Me.palEnhance_Main.Text = resources.GetString("palEnhance_Main.Text")
        Me.totGeneral.SetToolTip(Me.palEnhance_Main, resources.GetString("palEnhance_Main.ToolTip"))
        Me.palEnhance_Main.Visible = CType(resources.GetObject("palEnhance_Main.Visible"), Boolean)
        '
        'grbExposure_Contrast
        '
        Me.grbExposure_Contrast.AccessibleDescription = resources.GetString("grbExposure_Contrast.AccessibleDescription")
        Me.grbExposure_Contrast.AccessibleName = resources.GetString("grbExposure_Contrast.AccessibleName")
        Me.grbExposure_Contrast.Anchor = CType(resources.GetObject("grbExposure_Contrast.Anchor"), AnchorStyles)
        Me.grbExposure_Contrast.BackgroundImage = CType(resources.GetObject("grbExposure_Contrast.BackgroundImage"), Image)
        Me.grbExposure_Contrast.Controls.Add(Me.lblExposure_ContrastDemo)
        Me.grbExposure_Contrast.Controls.Add(Me.lblExposure_ContrastHeader)
        Me.grbExposure_Contrast.Controls.Add(Me.lblTabExposure_ContrastZero)
        Me.grbExposure_Contrast.Controls.Add(Me.lblExposure_ContrastTitle)
        Me.grbExposure_Contrast.Controls.Add(Me.lblExposure_Contrast)
        Me.grbExposure_Contrast.Controls.Add(Me.lblExposure_ContrastDummy1)
        Me.grbExposure_Contrast.Controls.Add(Me.lblTabExposure_ContrastHigh)
        Me.grbExposure_Contrast.Controls.Add(Me.lblTabExposure_ContrastLow)
        Me.grbExposure_Contrast.Controls.Add(Me.lblExposure_ContrastDummy2)
        Me.grbExposure_Contrast.Controls.Add(Me.trbTabExposure_Contrast)
        Me.grbExposure_Contrast.Dock = CType(resources.GetObject("grbExposure_Contrast.Dock"), DockStyle)
        Me.grbExposure_Contrast.Enabled = CType(resources.GetObject("grbExposure_Contrast.Enabled"), Boolean)
        Me.grbExposure_Contrast.Font = CType(resources.GetObject("grbExposure_Contrast.Font"), Font)
        Me.grbExposure_Contrast.ImeMode = CType(resources.GetObject("grbExposure_Contrast.ImeMode"), ImeMode)
        Me.grbExposure_Contrast.Location = CType(resources.GetObject("grbExposure_Contrast.Location"), Point)
        Me.grbExposure_Contrast.Name = "grbExposure_Contrast"
        Me.grbExposure_Contrast.RightToLeft = CType(resources.GetObject("grbExposure_Contrast.RightToLeft"), RightToLeft)
        Me.grbExposure_Contrast.Size = CType(resources.GetObject("grbExposure_Contrast.Size"), Size)
        Me.grbExposure_Contrast.TabIndex = CType(resources.GetObject("grbExposure_Contrast.TabIndex"), Integer)
        Me.grbExposure_Contrast.TabStop = False
        Me.grbExposure_Contrast.Text = resources.GetString("grbExposure_Contrast.Text")
        Me.totGeneral.SetToolTip(Me.grbExposure_Contrast, resources.GetString("grbExposure_Contrast.ToolTip"))
        Me.grbExposure_Contrast.Visible = CType(resources.GetObject("grbExposure_Contrast.Visible"), Boolean)
        '
        'lblExposure_ContrastDemo
        '
        Me.lblExposure_ContrastDemo.AccessibleDescription = resources.GetString("lblExposure_ContrastDemo.AccessibleDescription")
        Me.lblExposure_ContrastDemo.AccessibleName = resources.GetString("lblExposure_ContrastDemo.AccessibleName")
        Me.lblExposure_ContrastDemo.Anchor = CType(resources.GetObject("lblExposure_ContrastDemo.Anchor"), AnchorStyles)
        Me.lblExposure_ContrastDemo.AutoSize = CType(resources.GetObject("lblExposure_ContrastDemo.AutoSize"), Boolean)
        Me.lblExposure_ContrastDemo.Dock = CType(resources.GetObject("lblExposure_ContrastDemo.Dock"), DockStyle)
        Me.lblExposure_ContrastDemo.Enabled = CType(resources.GetObject("lblExposure_ContrastDemo.Enabled"), Boolean)
        Me.lblExposure_ContrastDemo.Font = CType(resources.GetObject("lblExposure_ContrastDemo.Font"), Font)
        Me.lblExposure_ContrastDemo.Image = CType(resources.GetObject("lblExposure_ContrastDemo.Image"), Image)
        Me.lblExposure_ContrastDemo.ImageAlign = CType(resources.GetObject("lblExposure_ContrastDemo.ImageAlign"), ContentAlignment)
        Me.lblExposure_ContrastDemo.ImageIndex = CType(resources.GetObject("lblExposure_ContrastDemo.ImageIndex"), Integer)
        Me.lblExposure_ContrastDemo.ImeMode = CType(resources.GetObject("lblExposure_ContrastDemo.ImeMode"), ImeMode)
        Me.lblExposure_ContrastDemo.Location = CType(resources.GetObject("lblExposure_ContrastDemo.Location"), Point)
        Me.lblExposure_ContrastDemo.Name = "lblExposure_ContrastDemo"
        Me.lblExposure_ContrastDemo.RightToLeft = CType(resources.GetObject("lblExposure_ContrastDemo.RightToLeft"), RightToLeft)
        Me.lblExposure_ContrastDemo.Size = CType(resources.GetObject("lblExposure_ContrastDemo.Size"), Size)
        Me.lblExposure_ContrastDemo.TabIndex = CType(resources.GetObject("lblExposure_ContrastDemo.TabIndex"), Integer)
        Me.lblExposure_ContrastDemo.Text = resources.GetString("lblExposure_ContrastDemo.Text")
        Me.lblExposure_ContrastDemo.TextAlign = CType(resources.GetObject("lblExposure_ContrastDemo.TextAlign"), ContentAlignment)
        Me.totGeneral.SetToolTip(Me.lblExposure_ContrastDemo, resources.GetString("lblExposure_ContrastDemo.ToolTip"))
        Me.lblExposure_ContrastDemo.Visible = CType(resources.GetObject("lblExposure_ContrastDemo.Visible"), Boolean)
        '
        'lblExposure_ContrastHeader
        '
        Me.lblExposure_ContrastHeader.AccessibleDescription = resources.GetString("lblExposure_ContrastHeader.AccessibleDescription")
        Me.lblExposure_ContrastHeader.AccessibleName = resources.GetString("lblExposure_ContrastHeader.AccessibleName")
        Me.lblExposure_ContrastHeader.Anchor = CType(resources.GetObject("lblExposure_ContrastHeader.Anchor"), AnchorStyles)
        Me.lblExposure_ContrastHeader.AutoSize = CType(resources.GetObject("lblExposure_ContrastHeader.AutoSize"), Boolean)
        Me.lblExposure_ContrastHeader.Dock = CType(resources.GetObject("lblExposure_ContrastHeader.Dock"), DockStyle)
        Me.lblExposure_ContrastHeader.Enabled = CType(resources.GetObject("lblExposure_ContrastHeader.Enabled"), Boolean)
        Me.lblExposure_ContrastHeader.Font = CType(resources.GetObject("lblExposure_ContrastHeader.Font"), Font)
        Me.lblExposure_ContrastHeader.Image = CType(resources.GetObject("lblExposure_ContrastHeader.Image"), Image)
        Me.lblExposure_ContrastHeader.ImageAlign = CType(resources.GetObject("lblExposure_ContrastHeader.ImageAlign"), ContentAlignment)
        Me.lblExposure_ContrastHeader.ImageIndex = CType(resources.GetObject("lblExposure_ContrastHeader.ImageIndex"), Integer)
        Me.lblExposure_ContrastHeader.ImeMode = CType(resources.GetObject("lblExposure_ContrastHeader.ImeMode"), ImeMode)
        Me.lblExposure_ContrastHeader.Location = CType(resources.GetObject("lblExposure_ContrastHeader.Location"), Point)
        Me.lblExposure_ContrastHeader.Name = "lblExposure_ContrastHeader"
        Me.lblExposure_ContrastHeader.RightToLeft = CType(resources.GetObject("lblExposure_ContrastHeader.RightToLeft"), RightToLeft)
        Me.lblExposure_ContrastHeader.Size = CType(resources.GetObject("lblExposure_ContrastHeader.Size"), Size)
        Me.lblExposure_ContrastHeader.TabIndex = CType(resources.GetObject("lblExposure_ContrastHeader.TabIndex"), Integer)
        Me.lblExposure_ContrastHeader.Text = resources.GetString("lblExposure_ContrastHeader.Text")
        Me.lblExposure_ContrastHeader.TextAlign = CType(resources.GetObject("lblExposure_ContrastHeader.TextAlign"), ContentAlignment)
    End Sub
#End Region

End Class
