Partial Class Panel_Personal
    Inherits Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Me.Bar86.TabIndex = 1881
        Me.Bar86.TextAlign = ContentAlignment.MiddleLeft
        '
        'Bar85
        '
        Me.Bar85.BackColor = SystemColors.Highlight
        Me.Bar85.Font = New Font("Sintony", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.Bar85.ForeColor = Color.Black
        Me.Bar85.Location = New Point(789, 803)
        Me.Bar85.Margin = New Padding(6, 0, 6, 0)
        Me.Bar85.Name = "Bar85"
        Me.Bar85.Size = New Size(4, 154)
        Me.Bar85.TabIndex = 1880
        Me.Bar85.TextAlign = ContentAlignment.MiddleLeft
        '
        'Bar84
        '
        Me.Bar84.BackColor = SystemColors.Highlight
        Me.Bar84.Font = New Font("Sintony", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.Bar84.ForeColor = Color.Black
        Me.Bar84.Location = New Point(780, 788)
        Me.Bar84.Margin = New Padding(6, 0, 6, 0)
        Me.Bar84.Name = "Bar84"
        Me.Bar84.Size = New Size(4, 169)
        Me.Bar84.TabIndex = 1879
        Me.Bar84.TextAlign = ContentAlignment.MiddleLeft
        '
        'Bar83
        '
        Me.Bar83.BackColor = SystemColors.Highlight
        Me.Bar83.Font = New Font("Sintony", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.Bar83.ForeColor = Color.Black
        Me.Bar83.Location = New Point(771, 803)
        Me.Bar83.Margin = New Padding(6, 0, 6, 0)
        Me.Bar83.Name = "Bar83"
        Me.Bar83.Size = New Size(4, 154)
        Me.Bar83.TabIndex = 1878
        Me.Bar83.TextAlign = ContentAlignment.MiddleLeft
        '
        'Bar82
        '
        Me.Bar82.BackColor = SystemColors.Highlight
        Me.Bar82.Font = New Font("Sintony", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.Bar82.ForeColor = Color.Black
        Me.Bar82.Location = New Point(762, 788)
        Me.Bar82.Margin = New Padding(6, 0, 6, 0)
        Me.Bar82.Name = "Bar82"
        Me.Bar82.Size = New Size(4, 169)
        Me.Bar82.TabIndex = 1877
        Me.Bar82.TextAlign = ContentAlignment.MiddleLeft
        '
        'Bar81
        '
        Me.Bar81.BackColor = SystemColors.Highlight
        Me.Bar81.Font = New Font("Sintony", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.Bar81.ForeColor = Color.Black
        Me.Bar81.Location = New Point(753, 803)
        Me.Bar81.Margin = New Padding(6, 0, 6, 0)
        Me.Bar81.Name = "Bar81"
        Me.Bar81.Size = New Size(4, 154)
        Me.Bar81.TabIndex = 1876
        Me.Bar81.TextAlign = ContentAlignment.MiddleLeft
        '
        'Bar80
        '
        Me.Bar80.BackColor = SystemColors.Highlight
        Me.Bar80.Font = New Font("Sintony", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.Bar80.ForeColor = Color.Black
        Me.Bar80.Location = New Point(744, 788)
        Me.Bar80.Margin = New Padding(6, 0, 6, 0)
        Me.Bar80.Name = "Bar80"
        Me.Bar80.Size = New Size(4, 169)
        Me.Bar80.TabIndex = 1875
        Me.Bar80.TextAlign = ContentAlignment.MiddleLeft
        '
        'Bar79
        '
        Me.Bar79.BackColor = SystemColors.Highlight
        Me.Bar79.Font = New Font("Sintony", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.Bar79.ForeColor = Color.Black
        Me.Bar79.Location = New Point(735, 803)
        Me.Bar79.Margin = New Padding(6, 0, 6, 0)
        Me.Bar79.Name = "Bar79"
        Me.Bar79.Size = New Size(4, 154)
        Me.Bar79.TabIndex = 1874
        Me.Bar79.TextAlign = ContentAlignment.MiddleLeft
        '
        'Bar78
        '
        Me.Bar78.BackColor = SystemColors.Highlight
        Me.Bar78.Font = New Font("Sintony", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.Bar78.ForeColor = Color.Black
        Me.Bar78.Location = New Point(726, 788)
        Me.Bar78.Margin = New Padding(6, 0, 6, 0)
        Me.Bar78.Name = "Bar78"
        Me.Bar78.Size = New Size(4, 169)
        Me.Bar78.TabIndex = 1873
        Me.Bar78.TextAlign = ContentAlignment.MiddleLeft
        '
        'Bar77
        '
        Me.Bar77.BackColor = SystemColors.Highlight
        Me.Bar77.Font = New Font("Sintony", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.Bar77.ForeColor = Color.Black
        Me.Bar77.Location = New Point(717, 803)
        Me.Bar77.Margin = New Padding(6, 0, 6, 0)
        Me.Bar77.Name = "Bar77"
        Me.Bar77.Size = New Size(4, 154)
        Me.Bar77.TabIndex = 1872
        Me.Bar77.TextAlign = ContentAlignment.MiddleLeft
        '
        'Bar76
        '
        Me.Bar76.BackColor = SystemColors.Highlight
        Me.Bar76.Font = New Font("Sintony", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.Bar76.ForeColor = Color.Black
        Me.Bar76.Location = New Point(708, 788)
        Me.Bar76.Margin = New Padding(6, 0, 6, 0)
        Me.Bar76.Name = "Bar76"
        Me.Bar76.Size = New Size(4, 169)
        Me.Bar76.TabIndex = 1871
        Me.Bar76.TextAlign = ContentAlignment.MiddleLeft
        '
        'Bar75
        '
        Me.Bar75.BackColor = SystemColors.Highlight
        Me.Bar75.Font = New Font("Sintony", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.Bar75.ForeColor = Color.Black
        Me.Bar75.Location = New Point(699, 803)
        Me.Bar75.Margin = New Padding(6, 0, 6, 0)
        Me.Bar75.Name = "Bar75"
        Me.Bar75.Size = New Size(4, 154)
        Me.Bar75.TabIndex = 1870
        Me.Bar75.TextAlign = ContentAlignment.MiddleLeft
        '
        'Bar74
        '
        Me.Bar74.BackColor = SystemColors.Highlight
        Me.Bar74.Font = New Font("Sintony", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.Bar74.ForeColor = Color.Black
        Me.Bar74.Location = New Point(690, 788)
        Me.Bar74.Margin = New Padding(6, 0, 6, 0)
        Me.Bar74.Name = "Bar74"
        Me.Bar74.Size = New Size(4, 169)
        Me.Bar74.TabIndex = 1869
        Me.Bar74.TextAlign = ContentAlignment.MiddleLeft
        '
        'Bar73
        '
        Me.Bar73.BackColor = SystemColors.Highlight
        Me.Bar73.Font = New Font("Sintony", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.Bar73.ForeColor = Color.Black
        Me.Bar73.Location = New Point(681, 803)
        Me.Bar73.Margin = New Padding(6, 0, 6, 0)
        Me.Bar73.Name = "Bar73"
        Me.Bar73.Size = New Size(4, 154)
        Me.Bar73.TabIndex = 1868
        Me.Bar73.TextAlign = ContentAlignment.MiddleLeft
        '
        'Bar72
        '
        Me.Bar72.BackColor = SystemColors.Highlight
        Me.Bar72.Font = New Font("Sintony", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.Bar72.ForeColor = Color.Black
        Me.Bar72.Location = New Point(672, 788)
        Me.Bar72.Margin = New Padding(6, 0, 6, 0)
        Me.Bar72.Name = "Bar72"
        Me.Bar72.Size = New Size(4, 169)
        Me.Bar72.TabIndex = 1867
        Me.Bar72.TextAlign = ContentAlignment.MiddleLeft
        '
        'Bar71
        '
        Me.Bar71.BackColor = SystemColors.Highlight
        Me.Bar71.Font = New Font("Sintony", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.Bar71.ForeColor = Color.Black
        Me.Bar71.Location = New Point(663, 803)
        Me.Bar71.Margin = New Padding(6, 0, 6, 0)
        Me.Bar71.Name = "Bar71"
        Me.Bar71.Size = New Size(4, 154)
        Me.Bar71.TabIndex = 1866
        Me.Bar71.TextAlign = ContentAlignment.MiddleLeft
        '
        'Bar70
        '
        Me.Bar70.BackColor = SystemColors.Highlight
        Me.Bar70.Font = New Font("Sintony", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.Bar70.ForeColor = Color.Black
        Me.Bar70.Location = New Point(654, 788)
        Me.Bar70.Margin = New Padding(6, 0, 6, 0)
        Me.Bar70.Name = "Bar70"
        Me.Bar70.Size = New Size(4, 169)
        Me.Bar70.TabIndex = 1865
        Me.Bar70.TextAlign = ContentAlignment.MiddleLeft
        '
        'Bar69
        '
        Me.Bar69.BackColor = SystemColors.Highlight
        Me.Bar69.Font = New Font("Sintony", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.Bar69.ForeColor = Color.Black
        Me.Bar69.Location = New Point(645, 803)
        Me.Bar69.Margin = New Padding(6, 0, 6, 0)
        Me.Bar69.Name = "Bar69"
        Me.Bar69.Size = New Size(4, 154)
        Me.Bar69.TabIndex = 1864
        Me.Bar69.TextAlign = ContentAlignment.MiddleLeft
        '
        'Bar68
        '
        Me.Bar68.BackColor = SystemColors.Highlight
        Me.Bar68.Font = New Font("Sintony", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.Bar68.ForeColor = Color.Black
        Me.Bar68.Location = New Point(636, 788)
        Me.Bar68.Margin = New Padding(6, 0, 6, 0)
        Me.Bar68.Name = "Bar68"
        Me.Bar68.Size = New Size(4, 169)
        Me.Bar68.TabIndex = 1863
        Me.Bar68.TextAlign = ContentAlignment.MiddleLeft
        '
        'Bar67
        '
        Me.Bar67.BackColor = SystemColors.Highlight
        Me.Bar67.Font = New Font("Sintony", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.Bar67.ForeColor = Color.Black
        Me.Bar67.Location = New Point(627, 803)
        Me.Bar67.Margin = New Padding(6, 0, 6, 0)
        Me.Bar67.Name = "Bar67"
        Me.Bar67.Size = New Size(4, 154)
        Me.Bar67.TabIndex = 1862
        Me.Bar67.TextAlign = ContentAlignment.MiddleLeft
        '
        'Bar66
        '
        Me.Bar66.BackColor = SystemColors.Highlight
        Me.Bar66.Font = New Font("Sintony", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.Bar66.ForeColor = Color.Black
        Me.Bar66.Location = New Point(618, 788)
        Me.Bar66.Margin = New Padding(6, 0, 6, 0)
        Me.Bar66.Name = "Bar66"
        Me.Bar66.Size = New Size(4, 169)
        Me.Bar66.TabIndex = 1861
        Me.Bar66.TextAlign = ContentAlignment.MiddleLeft
        '
        'Bar65
        '
        Me.Bar65.BackColor = SystemColors.Highlight
        Me.Bar65.Font = New Font("Sintony", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.Bar65.ForeColor = Color.Black
        Me.Bar65.Location = New Point(609, 803)
        Me.Bar65.Margin = New Padding(6, 0, 6, 0)
        Me.Bar65.Name = "Bar65"
        Me.Bar65.Size = New Size(4, 154)
        Me.Bar65.TabIndex = 1860
        Me.Bar65.TextAlign = ContentAlignment.MiddleLeft
        '
        'Bar64
        '
        Me.Bar64.BackColor = SystemColors.Highlight
        Me.Bar64.Font = New Font("Sintony", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.Bar64.ForeColor = Color.Black
        Me.Bar64.Location = New Point(600, 788)
        Me.Bar64.Margin = New Padding(6, 0, 6, 0)
        Me.Bar64.Name = "Bar64"
        Me.Bar64.Size = New Size(4, 169)
        Me.Bar64.TabIndex = 1859
        Me.Bar64.TextAlign = ContentAlignment.MiddleLeft
        '
        'Bar63
        '
        Me.Bar63.BackColor = SystemColors.Highlight
        Me.Bar63.Font = New Font("Sintony", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.Bar63.ForeColor = Color.Black
        Me.Bar63.Location = New Point(591, 803)
        Me.Bar63.Margin = New Padding(6, 0, 6, 0)
        Me.Bar63.Name = "Bar63"
        Me.Bar63.Size = New Size(4, 154)
        Me.Bar63.TabIndex = 1858
        Me.Bar63.TextAlign = ContentAlignment.MiddleLeft
        '
        'Bar62
        '
        Me.Bar62.BackColor = SystemColors.Highlight
        Me.Bar62.Font = New Font("Sintony", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.Bar62.ForeColor = Color.Black
        Me.Bar62.Location = New Point(582, 788)
        Me.Bar62.Margin = New Padding(6, 0, 6, 0)
        Me.Bar62.Name = "Bar62"
        Me.Bar62.Size = New Size(4, 169)
        Me.Bar62.TabIndex = 1857
        Me.Bar62.TextAlign = ContentAlignment.MiddleLeft
        '
        'Bar61
        '
        Me.Bar61.BackColor = SystemColors.Highlight
        Me.Bar61.Font = New Font("Sintony", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.Bar61.ForeColor = Color.Black
        Me.Bar61.Location = New Point(573, 803)
        Me.Bar61.Margin = New Padding(6, 0, 6, 0)
        Me.Bar61.Name = "Bar61"
        Me.Bar61.Size = New Size(4, 154)
        Me.Bar61.TabIndex = 1856
        Me.Bar61.TextAlign = ContentAlignment.MiddleLeft
        '
        'Bar60
        '
        Me.Bar60.BackColor = SystemColors.Highlight
        Me.Bar60.Font = New Font("Sintony", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.Bar60.ForeColor = Color.Black
        Me.Bar60.Location = New Point(564, 788)
        Me.Bar60.Margin = New Padding(6, 0, 6, 0)
        Me.Bar60.Name = "Bar60"
        Me.Bar60.Size = New Size(4, 169)
        Me.Bar60.TabIndex = 1855
        Me.Bar60.TextAlign = ContentAlignment.MiddleLeft
        '
        'Bar59
        '
        Me.Bar59.BackColor = SystemColors.Highlight
        Me.Bar59.Font = New Font("Sintony", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.Bar59.ForeColor = Color.Black
        Me.Bar59.Location = New Point(555, 803)
        Me.Bar59.Margin = New Padding(6, 0, 6, 0)
        Me.Bar59.Name = "Bar59"
        Me.Bar59.Size = New Size(4, 154)
        Me.Bar59.TabIndex = 1854
        Me.Bar59.TextAlign = ContentAlignment.MiddleLeft
        '
        'Bar58
        '
        Me.Bar58.BackColor = SystemColors.Highlight
        Me.Bar58.Font = New Font("Sintony", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.Bar58.ForeColor = Color.Black
        Me.Bar58.Location = New Point(546, 788)
        Me.Bar58.Margin = New Padding(6, 0, 6, 0)
        Me.Bar58.Name = "Bar58"
        Me.Bar58.Size = New Size(4, 169)
        Me.Bar58.TabIndex = 1853
        Me.Bar58.TextAlign = ContentAlignment.MiddleLeft
        '
        'Bar57
        '
        Me.Bar57.BackColor = SystemColors.Highlight
        Me.Bar57.Font = New Font("Sintony", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.Bar57.ForeColor = Color.Black
        Me.Bar57.Location = New Point(537, 803)
        Me.Bar57.Margin = New Padding(6, 0, 6, 0)
        Me.Bar57.Name = "Bar57"
        Me.Bar57.Size = New Size(4, 154)
        Me.Bar57.TabIndex = 1852
        Me.Bar57.TextAlign = ContentAlignment.MiddleLeft
        '
        'Bar56
        '
        Me.Bar56.BackColor = SystemColors.Highlight
        Me.Bar56.Font = New Font("Sintony", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.Bar56.ForeColor = Color.Black
        Me.Bar56.Location = New Point(528, 788)
        Me.Bar56.Margin = New Padding(6, 0, 6, 0)
        Me.Bar56.Name = "Bar56"
        Me.Bar56.Size = New Size(4, 169)
        Me.Bar56.TabIndex = 1851
        Me.Bar56.TextAlign = ContentAlignment.MiddleLeft
        '
        'Bar55
        '
        Me.Bar55.BackColor = SystemColors.Highlight
        Me.Bar55.Font = New Font("Sintony", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.Bar55.ForeColor = Color.Black
        Me.Bar55.Location = New Point(519, 803)
        Me.Bar55.Margin = New Padding(6, 0, 6, 0)
        Me.Bar55.Name = "Bar55"
        Me.Bar55.Size = New Size(4, 154)
        Me.Bar55.TabIndex = 1850
        Me.Bar55.TextAlign = ContentAlignment.MiddleLeft
        '
        'Bar54
        '
        Me.Bar54.BackColor = SystemColors.Highlight
        Me.Bar54.Font = New Font("Sintony", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.Bar54.ForeColor = Color.Black
        Me.Bar54.Location = New Point(510, 788)
        Me.Bar54.Margin = New Padding(6, 0, 6, 0)
        Me.Bar54.Name = "Bar54"
        Me.Bar54.Size = New Size(4, 169)
        Me.Bar54.TabIndex = 1849
        Me.Bar54.TextAlign = ContentAlignment.MiddleLeft
        '
        'Bar53
        '
        Me.Bar53.BackColor = SystemColors.Highlight
        Me.Bar53.Font = New Font("Sintony", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.Bar53.ForeColor = Color.Black
        Me.Bar53.Location = New Point(501, 803)
        Me.Bar53.Margin = New Padding(6, 0, 6, 0)
        Me.Bar53.Name = "Bar53"
        Me.Bar53.Size = New Size(4, 154)
        Me.Bar53.TabIndex = 1848
        Me.Bar53.TextAlign = ContentAlignment.MiddleLeft
        '
        'Bar52
        '
        Me.Bar52.BackColor = SystemColors.Highlight
        Me.Bar52.Font = New Font("Sintony", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.Bar52.ForeColor = Color.Black
        Me.Bar52.Location = New Point(492, 788)
        Me.Bar52.Margin = New Padding(6, 0, 6, 0)
        Me.Bar52.Name = "Bar52"
        Me.Bar52.Size = New Size(4, 169)
        Me.Bar52.TabIndex = 1847
        Me.Bar52.TextAlign = ContentAlignment.MiddleLeft
        '
        'Bar51
        '
        Me.Bar51.BackColor = SystemColors.Highlight
        Me.Bar51.Font = New Font("Sintony", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.Bar51.ForeColor = Color.Black
        Me.Bar51.Location = New Point(483, 803)
        Me.Bar51.Margin = New Padding(6, 0, 6, 0)
        Me.Bar51.Name = "Bar51"
        Me.Bar51.Size = New Size(4, 154)
        Me.Bar51.TabIndex = 1846
        Me.Bar51.TextAlign = ContentAlignment.MiddleLeft
        '
        'Bar50
        '
        Me.Bar50.BackColor = SystemColors.Highlight
        Me.Bar50.Font = New Font("Sintony", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.Bar50.ForeColor = Color.Black
        Me.Bar50.Location = New Point(474, 788)
        Me.Bar50.Margin = New Padding(6, 0, 6, 0)
        Me.Bar50.Name = "Bar50"
        Me.Bar50.Size = New Size(4, 169)
        Me.Bar50.TabIndex = 1845
        Me.Bar50.TextAlign = ContentAlignment.MiddleLeft
        '
        'Bar49
        '
        Me.Bar49.BackColor = SystemColors.Highlight
        Me.Bar49.Font = New Font("Sintony", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.Bar49.ForeColor = Color.Black
        Me.Bar49.Location = New Point(465, 803)
        Me.Bar49.Margin = New Padding(6, 0, 6, 0)
        Me.Bar49.Name = "Bar49"
        Me.Bar49.Size = New Size(4, 154)
        Me.Bar49.TabIndex = 1844
        Me.Bar49.TextAlign = ContentAlignment.MiddleLeft
        '
        'Bar48
        '
        Me.Bar48.BackColor = SystemColors.Highlight
        Me.Bar48.Font = New Font("Sintony", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.Bar48.ForeColor = Color.Black
        Me.Bar48.Location = New Point(456, 788)
        Me.Bar48.Margin = New Padding(6, 0, 6, 0)
        Me.Bar48.Name = "Bar48"
        Me.Bar48.Size = New Size(4, 169)
        Me.Bar48.TabIndex = 1843
        Me.Bar48.TextAlign = ContentAlignment.MiddleLeft
        '
        'Bar47
        '
        Me.Bar47.BackColor = SystemColors.Highlight
        Me.Bar47.Font = New Font("Sintony", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.Bar47.ForeColor = Color.Black
        Me.Bar47.Location = New Point(447, 803)
        Me.Bar47.Margin = New Padding(6, 0, 6, 0)
        Me.Bar47.Name = "Bar47"
        Me.Bar47.Size = New Size(4, 154)
        Me.Bar47.TabIndex = 1842
        Me.Bar47.TextAlign = ContentAlignment.MiddleLeft
        '
        'Bar46
        '
        Me.Bar46.BackColor = SystemColors.Highlight
        Me.Bar46.Font = New Font("Sintony", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.Bar46.ForeColor = Color.Black
        Me.Bar46.Location = New Point(438, 788)
        Me.Bar46.Margin = New Padding(6, 0, 6, 0)
        Me.Bar46.Name = "Bar46"
        Me.Bar46.Size = New Size(4, 169)
        Me.Bar46.TabIndex = 1841
        Me.Bar46.TextAlign = ContentAlignment.MiddleLeft
        '
        'Bar45
        '
        Me.Bar45.BackColor = SystemColors.Highlight
        Me.Bar45.Font = New Font("Sintony", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.Bar45.ForeColor = Color.Black
        Me.Bar45.Location = New Point(429, 803)
        Me.Bar45.Margin = New Padding(6, 0, 6, 0)
        Me.Bar45.Name = "Bar45"
        Me.Bar45.Size = New Size(4, 154)
        Me.Bar45.TabIndex = 1840
        Me.Bar45.TextAlign = ContentAlignment.MiddleLeft
        '
        'Bar44
        '
        Me.Bar44.BackColor = SystemColors.Highlight
        Me.Bar44.Font = New Font("Sintony", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.Bar44.ForeColor = Color.Black
        Me.Bar44.Location = New Point(420, 788)
        Me.Bar44.Margin = New Padding(6, 0, 6, 0)
        Me.Bar44.Name = "Bar44"
        Me.Bar44.Size = New Size(4, 169)
        Me.Bar44.TabIndex = 1839
        Me.Bar44.TextAlign = ContentAlignment.MiddleLeft
        '
        'Bar43
        '
        Me.Bar43.BackColor = SystemColors.Highlight
        Me.Bar43.Font = New Font("Sintony", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.Bar43.ForeColor = Color.Black
        Me.Bar43.Location = New Point(411, 803)
        Me.Bar43.Margin = New Padding(6, 0, 6, 0)
        Me.Bar43.Name = "Bar43"
        Me.Bar43.Size = New Size(4, 154)
        Me.Bar43.TabIndex = 1838
        Me.Bar43.TextAlign = ContentAlignment.MiddleLeft
        '
        'Bar42
        '
        Me.Bar42.BackColor = SystemColors.Highlight
        Me.Bar42.Font = New Font("Sintony", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.Bar42.ForeColor = Color.Black
        Me.Bar42.Location = New Point(402, 788)
        Me.Bar42.Margin = New Padding(6, 0, 6, 0)
        Me.Bar42.Name = "Bar42"
        Me.Bar42.Size = New Size(4, 169)
        Me.Bar42.TabIndex = 1837
        Me.Bar42.TextAlign = ContentAlignment.MiddleLeft
        '
        'Bar41
        '
        Me.Bar41.BackColor = SystemColors.Highlight
        Me.Bar41.Font = New Font("Sintony", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.Bar41.ForeColor = Color.Black
        Me.Bar41.Location = New Point(393, 803)
        Me.Bar41.Margin = New Padding(6, 0, 6, 0)
        Me.Bar41.Name = "Bar41"
        Me.Bar41.Size = New Size(4, 154)
        Me.Bar41.TabIndex = 1836
        Me.Bar41.TextAlign = ContentAlignment.MiddleLeft
        '
        'Bar40
        '
        Me.Bar40.BackColor = SystemColors.Highlight
        Me.Bar40.Font = New Font("Sintony", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.Bar40.ForeColor = Color.Black
        Me.Bar40.Location = New Point(384, 788)
        Me.Bar40.Margin = New Padding(6, 0, 6, 0)
        Me.Bar40.Name = "Bar40"
        Me.Bar40.Size = New Size(4, 169)
        Me.Bar40.TabIndex = 1835
        Me.Bar40.TextAlign = ContentAlignment.MiddleLeft
        '
        'Bar39
        '
        Me.Bar39.BackColor = SystemColors.Highlight
        Me.Bar39.Font = New Font("Sintony", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.Bar39.ForeColor = Color.Black
        Me.Bar39.Location = New Point(375, 803)
        Me.Bar39.Margin = New Padding(6, 0, 6, 0)
        Me.Bar39.Name = "Bar39"
        Me.Bar39.Size = New Size(4, 154)
        Me.Bar39.TabIndex = 1834
        Me.Bar39.TextAlign = ContentAlignment.MiddleLeft
        '
        'Bar38
        '
        Me.Bar38.BackColor = SystemColors.Highlight
        Me.Bar38.Font = New Font("Sintony", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.Bar38.ForeColor = Color.Black
        Me.Bar38.Location = New Point(366, 788)
        Me.Bar38.Margin = New Padding(6, 0, 6, 0)
        Me.Bar38.Name = "Bar38"
        Me.Bar38.Size = New Size(4, 169)
        Me.Bar38.TabIndex = 1833
        Me.Bar38.TextAlign = ContentAlignment.MiddleLeft
        '
        'Bar37
        '
        Me.Bar37.BackColor = SystemColors.Highlight
        Me.Bar37.Font = New Font("Sintony", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.Bar37.ForeColor = Color.Black
        Me.Bar37.Location = New Point(357, 803)
        Me.Bar37.Margin = New Padding(6, 0, 6, 0)
        Me.Bar37.Name = "Bar37"
        Me.Bar37.Size = New Size(4, 154)
        Me.Bar37.TabIndex = 1832
        Me.Bar37.TextAlign = ContentAlignment.MiddleLeft
        '
        'Bar36
        '
        Me.Bar36.BackColor = SystemColors.Highlight
        Me.Bar36.Font = New Font("Sintony", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.Bar36.ForeColor = Color.Black
        Me.Bar36.Location = New Point(348, 788)
        Me.Bar36.Margin = New Padding(6, 0, 6, 0)
        Me.Bar36.Name = "Bar36"
        Me.Bar36.Size = New Size(4, 169)
        Me.Bar36.TabIndex = 1831
        Me.Bar36.TextAlign = ContentAlignment.MiddleLeft
        '
        'Bar35
        '
        Me.Bar35.BackColor = SystemColors.Highlight
        Me.Bar35.Font = New Font("Sintony", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.Bar35.ForeColor = Color.Black
        Me.Bar35.Location = New Point(339, 803)
        Me.Bar35.Margin = New Padding(6, 0, 6, 0)
        Me.Bar35.Name = "Bar35"
        Me.Bar35.Size = New Size(4, 154)
        Me.Bar35.TabIndex = 1830
        Me.Bar35.TextAlign = ContentAlignment.MiddleLeft
        '
        'Bar34
        '
        Me.Bar34.BackColor = SystemColors.Highlight
        Me.Bar34.Font = New Font("Sintony", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.Bar34.ForeColor = Color.Black
        Me.Bar34.Location = New Point(330, 788)
        Me.Bar34.Margin = New Padding(6, 0, 6, 0)
        Me.Bar34.Name = "Bar34"
        Me.Bar34.Size = New Size(4, 169)
        Me.Bar34.TabIndex = 1829
        Me.Bar34.TextAlign = ContentAlignment.MiddleLeft
        '
        'Bar33
        '
        Me.Bar33.BackColor = SystemColors.Highlight
        Me.Bar33.Font = New Font("Sintony", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.Bar33.ForeColor = Color.Black
        Me.Bar33.Location = New Point(321, 803)
        Me.Bar33.Margin = New Padding(6, 0, 6, 0)
        Me.Bar33.Name = "Bar33"
        Me.Bar33.Size = New Size(4, 154)
        Me.Bar33.TabIndex = 1828
        Me.Bar33.TextAlign = ContentAlignment.MiddleLeft
        '
        'Bar32
        '
        Me.Bar32.BackColor = SystemColors.Highlight
        Me.Bar32.Font = New Font("Sintony", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.Bar32.ForeColor = Color.Black
        Me.Bar32.Location = New Point(312, 788)
        Me.Bar32.Margin = New Padding(6, 0, 6, 0)
        Me.Bar32.Name = "Bar32"
        Me.Bar32.Size = New Size(4, 169)
        Me.Bar32.TabIndex = 1827
        Me.Bar32.TextAlign = ContentAlignment.MiddleLeft
        '
        'Bar31
        '
        Me.Bar31.BackColor = SystemColors.Highlight
        Me.Bar31.Font = New Font("Sintony", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.Bar31.ForeColor = Color.Black
        Me.Bar31.Location = New Point(303, 803)
        Me.Bar31.Margin = New Padding(6, 0, 6, 0)
        Me.Bar31.Name = "Bar31"
        Me.Bar31.Size = New Size(4, 154)
        Me.Bar31.TabIndex = 1826
        Me.Bar31.TextAlign = ContentAlignment.MiddleLeft
        '
        'Bar30
        '
        Me.Bar30.BackColor = SystemColors.Highlight
        Me.Bar30.Font = New Font("Sintony", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.Bar30.ForeColor = Color.Black
        Me.Bar30.Location = New Point(294, 788)
        Me.Bar30.Margin = New Padding(6, 0, 6, 0)
        Me.Bar30.Name = "Bar30"
        Me.Bar30.Size = New Size(4, 169)
        Me.Bar30.TabIndex = 1825
        Me.Bar30.TextAlign = ContentAlignment.MiddleLeft
        '
        'Bar29
        '
        Me.Bar29.BackColor = SystemColors.Highlight
        Me.Bar29.Font = New Font("Sintony", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.Bar29.ForeColor = Color.Black
        Me.Bar29.Location = New Point(285, 803)
        Me.Bar29.Margin = New Padding(6, 0, 6, 0)
        Me.Bar29.Name = "Bar29"
        Me.Bar29.Size = New Size(4, 154)
        Me.Bar29.TabIndex = 1824
        Me.Bar29.TextAlign = ContentAlignment.MiddleLeft
        '
        'Bar28
        '
        Me.Bar28.BackColor = SystemColors.Highlight
        Me.Bar28.Font = New Font("Sintony", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.Bar28.ForeColor = Color.Black
        Me.Bar28.Location = New Point(276, 788)
        Me.Bar28.Margin = New Padding(6, 0, 6, 0)
        Me.Bar28.Name = "Bar28"
        Me.Bar28.Size = New Size(4, 169)
        Me.Bar28.TabIndex = 1823
        Me.Bar28.TextAlign = ContentAlignment.MiddleLeft
        '
        'Bar27
        '
        Me.Bar27.BackColor = SystemColors.Highlight
        Me.Bar27.Font = New Font("Sintony", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.Bar27.ForeColor = Color.Black
        Me.Bar27.Location = New Point(267, 803)
        Me.Bar27.Margin = New Padding(6, 0, 6, 0)
        Me.Bar27.Name = "Bar27"
        Me.Bar27.Size = New Size(4, 154)
        Me.Bar27.TabIndex = 1822
        Me.Bar27.TextAlign = ContentAlignment.MiddleLeft
        '
        'Bar26
        '
        Me.Bar26.BackColor = SystemColors.Highlight
        Me.Bar26.Font = New Font("Sintony", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.Bar26.ForeColor = Color.Black
        Me.Bar26.Location = New Point(258, 788)
        Me.Bar26.Margin = New Padding(6, 0, 6, 0)
        Me.Bar26.Name = "Bar26"
        Me.Bar26.Size = New Size(4, 169)
        Me.Bar26.TabIndex = 1821
        Me.Bar26.TextAlign = ContentAlignment.MiddleLeft
        '
        'Bar25
        '
        Me.Bar25.BackColor = SystemColors.Highlight
        Me.Bar25.Font = New Font("Sintony", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.Bar25.ForeColor = Color.Black
        Me.Bar25.Location = New Point(249, 803)
        Me.Bar25.Margin = New Padding(6, 0, 6, 0)
        Me.Bar25.Name = "Bar25"
        Me.Bar25.Size = New Size(4, 154)
        Me.Bar25.TabIndex = 1820
        Me.Bar25.TextAlign = ContentAlignment.MiddleLeft
        '
        'Bar24
        '
        Me.Bar24.BackColor = SystemColors.Highlight
        Me.Bar24.Font = New Font("Sintony", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.Bar24.ForeColor = Color.Black
        Me.Bar24.Location = New Point(240, 788)
        Me.Bar24.Margin = New Padding(6, 0, 6, 0)
        Me.Bar24.Name = "Bar24"
        Me.Bar24.Size = New Size(4, 169)
        Me.Bar24.TabIndex = 1819
        Me.Bar24.TextAlign = ContentAlignment.MiddleLeft
        '
        'Bar23
        '
        Me.Bar23.BackColor = SystemColors.Highlight
        Me.Bar23.Font = New Font("Sintony", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.Bar23.ForeColor = Color.Black
        Me.Bar23.Location = New Point(231, 803)
        Me.Bar23.Margin = New Padding(6, 0, 6, 0)
        Me.Bar23.Name = "Bar23"
        Me.Bar23.Size = New Size(4, 154)
        Me.Bar23.TabIndex = 1818
        Me.Bar23.TextAlign = ContentAlignment.MiddleLeft
        '
        'Bar22
        '
        Me.Bar22.BackColor = SystemColors.Highlight
        Me.Bar22.Font = New Font("Sintony", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.Bar22.ForeColor = Color.Black
        Me.Bar22.Location = New Point(222, 788)
        Me.Bar22.Margin = New Padding(6, 0, 6, 0)
        Me.Bar22.Name = "Bar22"
        Me.Bar22.Size = New Size(4, 169)
        Me.Bar22.TabIndex = 1817
        Me.Bar22.TextAlign = ContentAlignment.MiddleLeft
        '
        'Bar21
        '
        Me.Bar21.BackColor = SystemColors.Highlight
        Me.Bar21.Font = New Font("Sintony", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.Bar21.ForeColor = Color.Black
        Me.Bar21.Location = New Point(213, 803)
        Me.Bar21.Margin = New Padding(6, 0, 6, 0)
        Me.Bar21.Name = "Bar21"
        Me.Bar21.Size = New Size(4, 154)
        Me.Bar21.TabIndex = 1816
        Me.Bar21.TextAlign = ContentAlignment.MiddleLeft
        '
        'Bar20
        '
        Me.Bar20.BackColor = SystemColors.Highlight
        Me.Bar20.Font = New Font("Sintony", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.Bar20.ForeColor = Color.Black
        Me.Bar20.Location = New Point(204, 788)
        Me.Bar20.Margin = New Padding(6, 0, 6, 0)
        Me.Bar20.Name = "Bar20"
        Me.Bar20.Size = New Size(4, 169)
        Me.Bar20.TabIndex = 1815
        Me.Bar20.TextAlign = ContentAlignment.MiddleLeft
        '
        'Bar19
        '
        Me.Bar19.BackColor = SystemColors.Highlight
        Me.Bar19.Font = New Font("Sintony", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.Bar19.ForeColor = Color.Black
        Me.Bar19.Location = New Point(195, 803)
        Me.Bar19.Margin = New Padding(6, 0, 6, 0)
        Me.Bar19.Name = "Bar19"
        Me.Bar19.Size = New Size(4, 154)
        Me.Bar19.TabIndex = 1814
        Me.Bar19.TextAlign = ContentAlignment.MiddleLeft
        '
        'Bar18
        '
        Me.Bar18.BackColor = SystemColors.Highlight
        Me.Bar18.Font = New Font("Sintony", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.Bar18.ForeColor = Color.Black
        Me.Bar18.Location = New Point(186, 788)
        Me.Bar18.Margin = New Padding(6, 0, 6, 0)
        Me.Bar18.Name = "Bar18"
        Me.Bar18.Size = New Size(4, 169)
        Me.Bar18.TabIndex = 1813
        Me.Bar18.TextAlign = ContentAlignment.MiddleLeft
        '
        'Bar17
        '
        Me.Bar17.BackColor = SystemColors.Highlight
        Me.Bar17.Font = New Font("Sintony", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.Bar17.ForeColor = Color.Black
        Me.Bar17.Location = New Point(177, 803)
        Me.Bar17.Margin = New Padding(6, 0, 6, 0)
        Me.Bar17.Name = "Bar17"
        Me.Bar17.Size = New Size(4, 154)
        Me.Bar17.TabIndex = 1812
        Me.Bar17.TextAlign = ContentAlignment.MiddleLeft
        '
        'Bar16
        '
        Me.Bar16.BackColor = SystemColors.Highlight
        Me.Bar16.Font = New Font("Sintony", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.Bar16.ForeColor = Color.Black
        Me.Bar16.Location = New Point(168, 788)
        Me.Bar16.Margin = New Padding(6, 0, 6, 0)
        Me.Bar16.Name = "Bar16"
        Me.Bar16.Size = New Size(4, 169)
        Me.Bar16.TabIndex = 1811
        Me.Bar16.TextAlign = ContentAlignment.MiddleLeft
        '
        'Bar15
        '
        Me.Bar15.BackColor = SystemColors.Highlight
        Me.Bar15.Font = New Font("Sintony", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.Bar15.ForeColor = Color.Black
        Me.Bar15.Location = New Point(159, 803)
        Me.Bar15.Margin = New Padding(6, 0, 6, 0)
        Me.Bar15.Name = "Bar15"
        Me.Bar15.Size = New Size(4, 154)
        Me.Bar15.TabIndex = 1810
        Me.Bar15.TextAlign = ContentAlignment.MiddleLeft
        '
        'Bar14
        '
        Me.Bar14.BackColor = SystemColors.Highlight
        Me.Bar14.Font = New Font("Sintony", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.Bar14.ForeColor = Color.Black
        Me.Bar14.Location = New Point(150, 788)
        Me.Bar14.Margin = New Padding(6, 0, 6, 0)
        Me.Bar14.Name = "Bar14"
        Me.Bar14.Size = New Size(4, 169)
        Me.Bar14.TabIndex = 1809
        Me.Bar14.TextAlign = ContentAlignment.MiddleLeft
        '
        'Bar13
        '
        Me.Bar13.BackColor = SystemColors.Highlight
        Me.Bar13.Font = New Font("Sintony", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.Bar13.ForeColor = Color.Black
        Me.Bar13.Location = New Point(141, 803)
        Me.Bar13.Margin = New Padding(6, 0, 6, 0)
        Me.Bar13.Name = "Bar13"
        Me.Bar13.Size = New Size(4, 154)
        Me.Bar13.TabIndex = 1808
        Me.Bar13.TextAlign = ContentAlignment.MiddleLeft
        '
        'Bar12
        '
        Me.Bar12.BackColor = SystemColors.Highlight
        Me.Bar12.Font = New Font("Sintony", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.Bar12.ForeColor = Color.Black
        Me.Bar12.Location = New Point(132, 788)
        Me.Bar12.Margin = New Padding(6, 0, 6, 0)
        Me.Bar12.Name = "Bar12"
        Me.Bar12.Size = New Size(4, 169)
        Me.Bar12.TabIndex = 1807
        Me.Bar12.TextAlign = ContentAlignment.MiddleLeft
        '
        'Bar11
        '
        Me.Bar11.BackColor = SystemColors.Highlight
        Me.Bar11.Font = New Font("Sintony", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.Bar11.ForeColor = Color.Black
        Me.Bar11.Location = New Point(123, 803)
        Me.Bar11.Margin = New Padding(6, 0, 6, 0)
        Me.Bar11.Name = "Bar11"
        Me.Bar11.Size = New Size(4, 154)
        Me.Bar11.TabIndex = 1806
        Me.Bar11.TextAlign = ContentAlignment.MiddleLeft
        '
        'Bar10
        '
        Me.Bar10.BackColor = SystemColors.Highlight
        Me.Bar10.Font = New Font("Sintony", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.Bar10.ForeColor = Color.Black
        Me.Bar10.Location = New Point(114, 788)
        Me.Bar10.Margin = New Padding(6, 0, 6, 0)
        Me.Bar10.Name = "Bar10"
        Me.Bar10.Size = New Size(4, 169)
        Me.Bar10.TabIndex = 1805
        Me.Bar10.TextAlign = ContentAlignment.MiddleLeft
        '
        'Bar9
        '
        Me.Bar9.BackColor = SystemColors.Highlight
        Me.Bar9.Font = New Font("Sintony", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.Bar9.ForeColor = Color.Black
        Me.Bar9.Location = New Point(105, 803)
        Me.Bar9.Margin = New Padding(6, 0, 6, 0)
        Me.Bar9.Name = "Bar9"
        Me.Bar9.Size = New Size(4, 154)
        Me.Bar9.TabIndex = 1804
        Me.Bar9.TextAlign = ContentAlignment.MiddleLeft
        '
        'Bar8
        '
        Me.Bar8.BackColor = SystemColors.Highlight
        Me.Bar8.Font = New Font("Sintony", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.Bar8.ForeColor = Color.Black
        Me.Bar8.Location = New Point(96, 788)
        Me.Bar8.Margin = New Padding(6, 0, 6, 0)
        Me.Bar8.Name = "Bar8"
        Me.Bar8.Size = New Size(4, 169)
        Me.Bar8.TabIndex = 1803
        Me.Bar8.TextAlign = ContentAlignment.MiddleLeft
        '
        'Bar7
        '
        Me.Bar7.BackColor = SystemColors.Highlight
        Me.Bar7.Font = New Font("Sintony", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.Bar7.ForeColor = Color.Black
        Me.Bar7.Location = New Point(87, 803)
        Me.Bar7.Margin = New Padding(6, 0, 6, 0)
        Me.Bar7.Name = "Bar7"
        Me.Bar7.Size = New Size(4, 154)
        Me.Bar7.TabIndex = 1802
        Me.Bar7.TextAlign = ContentAlignment.MiddleLeft
        '
        'Bar6
        '
        Me.Bar6.BackColor = SystemColors.Highlight
        Me.Bar6.Font = New Font("Sintony", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.Bar6.ForeColor = Color.Black
        Me.Bar6.Location = New Point(78, 788)
        Me.Bar6.Margin = New Padding(6, 0, 6, 0)
        Me.Bar6.Name = "Bar6"
        Me.Bar6.Size = New Size(4, 169)
        Me.Bar6.TabIndex = 1801
        Me.Bar6.TextAlign = ContentAlignment.MiddleLeft
        '
        'Bar5
        '
        Me.Bar5.BackColor = SystemColors.Highlight
        Me.Bar5.Font = New Font("Sintony", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.Bar5.ForeColor = Color.Black
        Me.Bar5.Location = New Point(69, 803)
        Me.Bar5.Margin = New Padding(6, 0, 6, 0)
        Me.Bar5.Name = "Bar5"
        Me.Bar5.Size = New Size(4, 154)
        Me.Bar5.TabIndex = 1800
        Me.Bar5.TextAlign = ContentAlignment.MiddleLeft
        '
        'Bar4
        '
        Me.Bar4.BackColor = SystemColors.Highlight
        Me.Bar4.Font = New Font("Sintony", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.Bar4.ForeColor = Color.Black
        Me.Bar4.Location = New Point(60, 788)
        Me.Bar4.Margin = New Padding(6, 0, 6, 0)
        Me.Bar4.Name = "Bar4"
        Me.Bar4.Size = New Size(4, 169)
        Me.Bar4.TabIndex = 1799
        Me.Bar4.TextAlign = ContentAlignment.MiddleLeft
        '
        'Bar3
        '
        Me.Bar3.BackColor = SystemColors.Highlight
        Me.Bar3.Font = New Font("Sintony", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.Bar3.ForeColor = Color.Black
        Me.Bar3.Location = New Point(51, 803)
        Me.Bar3.Margin = New Padding(6, 0, 6, 0)
        Me.Bar3.Name = "Bar3"
        Me.Bar3.Size = New Size(4, 154)
        Me.Bar3.TabIndex = 1798
        Me.Bar3.TextAlign = ContentAlignment.MiddleLeft
        '
        'TXT_MaxValue
        '
        Me.TXT_MaxValue.BackColor = Color.Black
        Me.TXT_MaxValue.Font = New Font("Sintony", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_MaxValue.ForeColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_MaxValue.Location = New Point(14, 663)
        Me.TXT_MaxValue.Margin = New Padding(6, 0, 6, 0)
        Me.TXT_MaxValue.Name = "TXT_MaxValue"
        Me.TXT_MaxValue.Size = New Size(312, 34)
        Me.TXT_MaxValue.TabIndex = 1793
        Me.TXT_MaxValue.Text = "100M"
        Me.TXT_MaxValue.TextAlign = ContentAlignment.MiddleLeft
        '
        'Bar2
        '
        Me.Bar2.BackColor = SystemColors.Highlight
        Me.Bar2.Font = New Font("Sintony", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.Bar2.ForeColor = Color.Black
        Me.Bar2.Location = New Point(42, 788)
        Me.Bar2.Margin = New Padding(6, 0, 6, 0)
        Me.Bar2.Name = "Bar2"
        Me.Bar2.Size = New Size(4, 169)
        Me.Bar2.TabIndex = 1796
        Me.Bar2.TextAlign = ContentAlignment.MiddleLeft
        '
        'Bar1
        '
        Me.Bar1.BackColor = SystemColors.Highlight
        Me.Bar1.Font = New Font("Sintony", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.Bar1.ForeColor = Color.Black
        Me.Bar1.Location = New Point(33, 803)
        Me.Bar1.Margin = New Padding(6, 0, 6, 0)
        Me.Bar1.Name = "Bar1"
        Me.Bar1.Size = New Size(4, 154)
        Me.Bar1.TabIndex = 1795
        Me.Bar1.TextAlign = ContentAlignment.MiddleLeft
        '
        'YLine
        '
        Me.YLine.BackColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.YLine.Font = New Font("Sintony", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.YLine.ForeColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.YLine.Location = New Point(27, 692)
        Me.YLine.Margin = New Padding(6, 0, 6, 0)
        Me.YLine.Name = "YLine"
        Me.YLine.Size = New Size(2, 280)
        Me.YLine.TabIndex = 1794
        Me.YLine.TextAlign = ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.BackColor = Color.Black
        Me.Label9.Font = New Font("Sintony", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label9.Location = New Point(984, 958)
        Me.Label9.Margin = New Padding(6, 0, 6, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New Size(219, 34)
        Me.Label9.TabIndex = 1797
        Me.Label9.Text = "SESSION"
        Me.Label9.TextAlign = ContentAlignment.MiddleRight
        '
        'Label60
        '
        Me.Label60.BackColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label60.Font = New Font("Sintony", 12.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.ForeColor = Color.Black
        Me.Label60.Location = New Point(14, 645)
        Me.Label60.Margin = New Padding(6, 0, 6, 0)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New Size(1190, 3)
        Me.Label60.TabIndex = 1790
        Me.Label60.TextAlign = ContentAlignment.MiddleCenter
        '
        'TXT_Notes
        '
        Me.TXT_Notes.AutoEllipsis = True
        Me.TXT_Notes.BackColor = Color.Black
        Me.TXT_Notes.Font = New Font("Sintony", 14.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Notes.ForeColor = Color.White
        Me.TXT_Notes.Location = New Point(14, 603)
        Me.TXT_Notes.Margin = New Padding(6, 0, 6, 0)
        Me.TXT_Notes.Name = "TXT_Notes"
        Me.TXT_Notes.Size = New Size(1190, 45)
        Me.TXT_Notes.TabIndex = 1789
        Me.TXT_Notes.Text = "CASH CHART"
        Me.TXT_Notes.TextAlign = ContentAlignment.MiddleCenter
        '
        'FRM_Missions
        '
        Me.FRM_Missions.BackColor = Color.Black
        Me.FRM_Missions.Controls.Add(Me.TXT_PFailed)
        Me.FRM_Missions.Controls.Add(Me.TXT_PComplete)
        Me.FRM_Missions.Controls.Add(Me.Label157)
        Me.FRM_Missions.Controls.Add(Me.MissionH_EDate9)
        Me.FRM_Missions.Controls.Add(Me.MissionH_SDate9)
        Me.FRM_Missions.Controls.Add(Me.MissionH_Status9)
        Me.FRM_Missions.Controls.Add(Me.MissionH_EDate8)
        Me.FRM_Missions.Controls.Add(Me.MissionH_SDate8)
        Me.FRM_Missions.Controls.Add(Me.MissionH_Status8)
        Me.FRM_Missions.Controls.Add(Me.MissionH_EDate7)
        Me.FRM_Missions.Controls.Add(Me.MissionH_SDate7)
        Me.FRM_Missions.Controls.Add(Me.MissionH_Status7)
        Me.FRM_Missions.Controls.Add(Me.MissionH_Name9)
        Me.FRM_Missions.Controls.Add(Me.MissionH_Name8)
        Me.FRM_Missions.Controls.Add(Me.MissionH_Name7)
        Me.FRM_Missions.Controls.Add(Me.Label92)
        Me.FRM_Missions.Controls.Add(Me.PIC_Wait)
        Me.FRM_Missions.Controls.Add(Me.BTN_MissionSession)
        Me.FRM_Missions.Controls.Add(Me.BTN_MissionTotal)
        Me.FRM_Missions.Controls.Add(Me.Label137)
        Me.FRM_Missions.Controls.Add(Me.TXT_MissionDisplay)
        Me.FRM_Missions.Controls.Add(Me.BTN_SaveNote)
        Me.FRM_Missions.Controls.Add(Me.MissionNote)
        Me.FRM_Missions.Controls.Add(Me.MissionTreeView)
        Me.FRM_Missions.Controls.Add(Me.Label139)
        Me.FRM_Missions.Controls.Add(Me.MissDist3)
        Me.FRM_Missions.Controls.Add(Me.MissDist2)
        Me.FRM_Missions.Controls.Add(Me.MissTime3)
        Me.FRM_Missions.Controls.Add(Me.MissTime2)
        Me.FRM_Missions.Controls.Add(Me.MissDist1)
        Me.FRM_Missions.Controls.Add(Me.MissTime1)
        Me.FRM_Missions.Controls.Add(Me.BTN_MissionsSystems)
        Me.FRM_Missions.Controls.Add(Me.MissName3)
        Me.FRM_Missions.Controls.Add(Me.MissLoc3)
        Me.FRM_Missions.Controls.Add(Me.MissName2)
        Me.FRM_Missions.Controls.Add(Me.MissLoc2)
        Me.FRM_Missions.Controls.Add(Me.SortDir_Status_WD3)
        Me.FRM_Missions.Controls.Add(Me.SortDir_End_WD3)
        Me.FRM_Missions.Controls.Add(Me.SortDir_Start_WD3)
        Me.FRM_Missions.Controls.Add(Me.SortDir_Type_WD3)
        Me.FRM_Missions.Controls.Add(Me.Label90)
        Me.FRM_Missions.Controls.Add(Me.FTR_Scan)
        Me.FRM_Missions.Controls.Add(Me.TXT_End)
        Me.FRM_Missions.Controls.Add(Me.TXT_Start)
        Me.FRM_Missions.Controls.Add(Me.TXT_Status)
        Me.FRM_Missions.Controls.Add(Me.TXT_MissionType)
        Me.FRM_Missions.Controls.Add(Me.MissionH_EDate6)
    End Sub
End Class
