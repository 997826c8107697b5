<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OptionsPanel
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(OptionsPanel))
        Me.OptionTab = New System.Windows.Forms.TabControl()
        Me.General = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.PMStartupTab = New System.Windows.Forms.Label()
        Me.startupTab = New System.Windows.Forms.ComboBox()
        Me.AutoRunDailyVerses = New System.Windows.Forms.CheckBox()
        Me.AutoRunCad = New System.Windows.Forms.CheckBox()
        Me.AutoStartCAD = New System.Windows.Forms.CheckBox()
        Me.AutoStartPM = New System.Windows.Forms.CheckBox()
        Me.Prefrences = New System.Windows.Forms.TabPage()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.SoundOn = New System.Windows.Forms.CheckBox()
        Me.Schedule = New System.Windows.Forms.TabPage()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.selcustomPeriod = New System.Windows.Forms.ComboBox()
        Me.verseInterval = New System.Windows.Forms.ComboBox()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.dvShowTime = New System.Windows.Forms.DateTimePicker()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.EveryDay = New System.Windows.Forms.CheckBox()
        Me.WeekEnd = New System.Windows.Forms.CheckBox()
        Me.WeekDays = New System.Windows.Forms.CheckBox()
        Me.SelWeekly = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dcShowTime = New System.Windows.Forms.DateTimePicker()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.OptionTab.SuspendLayout()
        Me.General.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Prefrences.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.Schedule.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'OptionTab
        '
        Me.OptionTab.Controls.Add(Me.General)
        Me.OptionTab.Controls.Add(Me.Prefrences)
        Me.OptionTab.Controls.Add(Me.Schedule)
        Me.OptionTab.Dock = System.Windows.Forms.DockStyle.Top
        Me.OptionTab.Location = New System.Drawing.Point(0, 0)
        Me.OptionTab.Name = "OptionTab"
        Me.OptionTab.SelectedIndex = 0
        Me.OptionTab.Size = New System.Drawing.Size(359, 302)
        Me.OptionTab.TabIndex = 0
        '
        'General
        '
        Me.General.Controls.Add(Me.GroupBox1)
        Me.General.Location = New System.Drawing.Point(4, 22)
        Me.General.Name = "General"
        Me.General.Padding = New System.Windows.Forms.Padding(3)
        Me.General.Size = New System.Drawing.Size(351, 276)
        Me.General.TabIndex = 0
        Me.General.Text = "General"
        Me.General.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.PMStartupTab)
        Me.GroupBox1.Controls.Add(Me.startupTab)
        Me.GroupBox1.Controls.Add(Me.AutoRunDailyVerses)
        Me.GroupBox1.Controls.Add(Me.AutoRunCad)
        Me.GroupBox1.Controls.Add(Me.AutoStartCAD)
        Me.GroupBox1.Controls.Add(Me.AutoStartPM)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(335, 143)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Startup Options"
        '
        'PMStartupTab
        '
        Me.PMStartupTab.AutoSize = True
        Me.PMStartupTab.Location = New System.Drawing.Point(13, 117)
        Me.PMStartupTab.Name = "PMStartupTab"
        Me.PMStartupTab.Size = New System.Drawing.Size(82, 13)
        Me.PMStartupTab.TabIndex = 5
        Me.PMStartupTab.Text = "PM Startup Tab"
        '
        'startupTab
        '
        Me.startupTab.FormattingEnabled = True
        Me.startupTab.Items.AddRange(New Object() {"Search", "Favorites", "PM Calendar"})
        Me.startupTab.Location = New System.Drawing.Point(101, 114)
        Me.startupTab.Name = "startupTab"
        Me.startupTab.Size = New System.Drawing.Size(215, 21)
        Me.startupTab.TabIndex = 4
        '
        'AutoRunDailyVerses
        '
        Me.AutoRunDailyVerses.AutoSize = True
        Me.AutoRunDailyVerses.Location = New System.Drawing.Point(49, 88)
        Me.AutoRunDailyVerses.Name = "AutoRunDailyVerses"
        Me.AutoRunDailyVerses.Size = New System.Drawing.Size(106, 17)
        Me.AutoRunDailyVerses.TabIndex = 3
        Me.AutoRunDailyVerses.Text = "Run Daily verses"
        Me.AutoRunDailyVerses.UseVisualStyleBackColor = True
        '
        'AutoRunCad
        '
        Me.AutoRunCad.AutoSize = True
        Me.AutoRunCad.Location = New System.Drawing.Point(49, 65)
        Me.AutoRunCad.Name = "AutoRunCad"
        Me.AutoRunCad.Size = New System.Drawing.Size(116, 17)
        Me.AutoRunCad.TabIndex = 2
        Me.AutoRunCad.Text = "Run Chapter A day"
        Me.AutoRunCad.UseVisualStyleBackColor = True
        '
        'AutoStartCAD
        '
        Me.AutoStartCAD.AutoSize = True
        Me.AutoStartCAD.Location = New System.Drawing.Point(16, 42)
        Me.AutoStartCAD.Name = "AutoStartCAD"
        Me.AutoStartCAD.Size = New System.Drawing.Size(174, 17)
        Me.AutoStartCAD.TabIndex = 1
        Me.AutoStartCAD.Text = "Auto Start Calender Notification"
        Me.AutoStartCAD.UseVisualStyleBackColor = True
        '
        'AutoStartPM
        '
        Me.AutoStartPM.AutoSize = True
        Me.AutoStartPM.Location = New System.Drawing.Point(16, 19)
        Me.AutoStartPM.Name = "AutoStartPM"
        Me.AutoStartPM.Size = New System.Drawing.Size(249, 17)
        Me.AutoStartPM.TabIndex = 0
        Me.AutoStartPM.Text = "Auto Start Prayer Machine on Windows Startup"
        Me.AutoStartPM.UseVisualStyleBackColor = True
        '
        'Prefrences
        '
        Me.Prefrences.Controls.Add(Me.GroupBox4)
        Me.Prefrences.Location = New System.Drawing.Point(4, 22)
        Me.Prefrences.Name = "Prefrences"
        Me.Prefrences.Padding = New System.Windows.Forms.Padding(3)
        Me.Prefrences.Size = New System.Drawing.Size(351, 276)
        Me.Prefrences.TabIndex = 1
        Me.Prefrences.Text = "Prefrences"
        Me.Prefrences.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Button4)
        Me.GroupBox4.Controls.Add(Me.SoundOn)
        Me.GroupBox4.Location = New System.Drawing.Point(8, 6)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(292, 47)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Sound Options"
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(119, 15)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(163, 23)
        Me.Button4.TabIndex = 1
        Me.Button4.Text = "Load PM Default Sounds"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'SoundOn
        '
        Me.SoundOn.AutoSize = True
        Me.SoundOn.Checked = True
        Me.SoundOn.CheckState = System.Windows.Forms.CheckState.Checked
        Me.SoundOn.Location = New System.Drawing.Point(16, 19)
        Me.SoundOn.Name = "SoundOn"
        Me.SoundOn.Size = New System.Drawing.Size(74, 17)
        Me.SoundOn.TabIndex = 0
        Me.SoundOn.Text = "Sound On"
        Me.SoundOn.UseVisualStyleBackColor = True
        '
        'Schedule
        '
        Me.Schedule.Controls.Add(Me.GroupBox3)
        Me.Schedule.Controls.Add(Me.GroupBox2)
        Me.Schedule.Location = New System.Drawing.Point(4, 22)
        Me.Schedule.Name = "Schedule"
        Me.Schedule.Padding = New System.Windows.Forms.Padding(3)
        Me.Schedule.Size = New System.Drawing.Size(351, 276)
        Me.Schedule.TabIndex = 2
        Me.Schedule.Text = "PM Schedule"
        Me.Schedule.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.selcustomPeriod)
        Me.GroupBox3.Controls.Add(Me.verseInterval)
        Me.GroupBox3.Controls.Add(Me.RadioButton3)
        Me.GroupBox3.Controls.Add(Me.RadioButton2)
        Me.GroupBox3.Controls.Add(Me.RadioButton1)
        Me.GroupBox3.Controls.Add(Me.dvShowTime)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 155)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(335, 115)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Show Daily Verses"
        '
        'selcustomPeriod
        '
        Me.selcustomPeriod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.selcustomPeriod.FormattingEnabled = True
        Me.selcustomPeriod.Items.AddRange(New Object() {"Hours", "Minutes"})
        Me.selcustomPeriod.Location = New System.Drawing.Point(209, 48)
        Me.selcustomPeriod.Name = "selcustomPeriod"
        Me.selcustomPeriod.Size = New System.Drawing.Size(79, 21)
        Me.selcustomPeriod.TabIndex = 6
        '
        'verseInterval
        '
        Me.verseInterval.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.verseInterval.FormattingEnabled = True
        Me.verseInterval.Location = New System.Drawing.Point(161, 48)
        Me.verseInterval.Name = "verseInterval"
        Me.verseInterval.Size = New System.Drawing.Size(42, 21)
        Me.verseInterval.TabIndex = 5
        '
        'RadioButton3
        '
        Me.RadioButton3.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(108, 46)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(47, 23)
        Me.RadioButton3.TabIndex = 3
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Text = "Every:"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(55, 46)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(47, 23)
        Me.RadioButton2.TabIndex = 2
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "Hourly"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(9, 46)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(40, 23)
        Me.RadioButton1.TabIndex = 1
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "Daily"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'dvShowTime
        '
        Me.dvShowTime.CustomFormat = "hh:mm:ss"
        Me.dvShowTime.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dvShowTime.Location = New System.Drawing.Point(9, 20)
        Me.dvShowTime.Name = "dvShowTime"
        Me.dvShowTime.ShowUpDown = True
        Me.dvShowTime.Size = New System.Drawing.Size(82, 20)
        Me.dvShowTime.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.EveryDay)
        Me.GroupBox2.Controls.Add(Me.WeekEnd)
        Me.GroupBox2.Controls.Add(Me.WeekDays)
        Me.GroupBox2.Controls.Add(Me.SelWeekly)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.dcShowTime)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 6)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(335, 143)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Show Daily Chapter"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(110, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(178, 13)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Uncheck to display at random times."
        '
        'EveryDay
        '
        Me.EveryDay.AutoSize = True
        Me.EveryDay.Checked = True
        Me.EveryDay.CheckState = System.Windows.Forms.CheckState.Checked
        Me.EveryDay.Location = New System.Drawing.Point(9, 119)
        Me.EveryDay.Name = "EveryDay"
        Me.EveryDay.Size = New System.Drawing.Size(75, 17)
        Me.EveryDay.TabIndex = 6
        Me.EveryDay.Text = "Every Day"
        Me.EveryDay.UseVisualStyleBackColor = True
        '
        'WeekEnd
        '
        Me.WeekEnd.AutoSize = True
        Me.WeekEnd.Location = New System.Drawing.Point(9, 96)
        Me.WeekEnd.Name = "WeekEnd"
        Me.WeekEnd.Size = New System.Drawing.Size(101, 17)
        Me.WeekEnd.TabIndex = 5
        Me.WeekEnd.Text = "Week End Only"
        Me.WeekEnd.UseVisualStyleBackColor = True
        '
        'WeekDays
        '
        Me.WeekDays.AutoSize = True
        Me.WeekDays.Location = New System.Drawing.Point(9, 72)
        Me.WeekDays.Name = "WeekDays"
        Me.WeekDays.Size = New System.Drawing.Size(106, 17)
        Me.WeekDays.TabIndex = 4
        Me.WeekDays.Text = "Week Days Only"
        Me.WeekDays.UseVisualStyleBackColor = True
        '
        'SelWeekly
        '
        Me.SelWeekly.Checked = False
        Me.SelWeekly.CustomFormat = " dd/MM/yy  dddd"
        Me.SelWeekly.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.SelWeekly.Location = New System.Drawing.Point(9, 46)
        Me.SelWeekly.Name = "SelWeekly"
        Me.SelWeekly.ShowCheckBox = True
        Me.SelWeekly.ShowUpDown = True
        Me.SelWeekly.Size = New System.Drawing.Size(158, 20)
        Me.SelWeekly.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(173, 52)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(71, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Once a week"
        '
        'dcShowTime
        '
        Me.dcShowTime.CustomFormat = "hh:mm:ss"
        Me.dcShowTime.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dcShowTime.Location = New System.Drawing.Point(9, 20)
        Me.dcShowTime.Name = "dcShowTime"
        Me.dcShowTime.ShowCheckBox = True
        Me.dcShowTime.ShowUpDown = True
        Me.dcShowTime.Size = New System.Drawing.Size(101, 20)
        Me.dcShowTime.TabIndex = 0
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(82, 308)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(45, 23)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "&OK"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(151, 308)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(55, 23)
        Me.Button2.TabIndex = 2
        Me.Button2.Text = "&Cancel"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(231, 308)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(47, 23)
        Me.Button3.TabIndex = 3
        Me.Button3.Text = "&Apply"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'OptionsPanel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(359, 334)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.OptionTab)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "OptionsPanel"
        Me.Text = "OptionsPanel"
        Me.OptionTab.ResumeLayout(False)
        Me.General.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Prefrences.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.Schedule.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OptionTab As System.Windows.Forms.TabControl
    Friend WithEvents General As System.Windows.Forms.TabPage
    Friend WithEvents Prefrences As System.Windows.Forms.TabPage
    Friend WithEvents Schedule As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents AutoStartPM As System.Windows.Forms.CheckBox
    Friend WithEvents AutoStartCAD As System.Windows.Forms.CheckBox
    Friend WithEvents AutoRunDailyVerses As System.Windows.Forms.CheckBox
    Friend WithEvents AutoRunCad As System.Windows.Forms.CheckBox
    Friend WithEvents PMStartupTab As System.Windows.Forms.Label
    Friend WithEvents startupTab As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents dcShowTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents SelWeekly As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents EveryDay As System.Windows.Forms.CheckBox
    Friend WithEvents WeekEnd As System.Windows.Forms.CheckBox
    Friend WithEvents WeekDays As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents dvShowTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents verseInterval As System.Windows.Forms.ComboBox
    Friend WithEvents selcustomPeriod As System.Windows.Forms.ComboBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents SoundOn As System.Windows.Forms.CheckBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
End Class
