' Generated members the designer pieces of LORRIRIA_INSPECTDataSet lack (delegate, RowChangeEvent, column accessors).
Partial Public Class LORRIRIA_INSPECTDataSet
    Public Delegate Sub LORRIRIA_INSPECTRowChangeEventHandler(ByVal sender As Object, ByVal e As LORRIRIA_INSPECTRowChangeEvent)
    Partial Public Class LORRIRIA_INSPECTDataTable
        ''' <summary>
        ''' Typed column accessors of the table. Each getter hands back the DataColumn held in its
        ''' matching column field, with no lookup by name and no null check. Callers can index a row
        ''' with it, as row(table.INSPECT002_2Column), or pass it to IsNull, so no column name
        ''' string is needed. The list runs from INSPECT002_2 through DOCTOR040_CD and then five
        ''' unnumbered columns, 160 getters in all.
        ''' </summary>
        Public ReadOnly Property INSPECT002_2Column() As Global.System.Data.DataColumn
            Get
                ' DataColumn is a reference type, so this returns the table's own column object. A
                ' caller that changes its caption, default value or AllowDBNull changes the column
                ' the table uses.
                Return Me.columnINSPECT002_2
            End Get
        End Property
        ''' <summary>
        ''' Same one-field getter shape as above. Reading any of these properties has no side effect
        ''' on the table or its rows, so they can be read freely, for example inside a loop over
        ''' rows.
        ''' </summary>
        Public ReadOnly Property INSPECT002_3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT002_3
            End Get
        End Property
        ''' <summary>
        ''' DOCTOR002_CD closes the group for number 002. From 003 onward every number has four
        ''' accessors in one fixed order: INSPECT0NN_1, INSPECT0NN_2, INSPECT0NN_3, then
        ''' DOCTOR0NN_CD. For 017, for example, that is INSPECT017_1Column, INSPECT017_2Column,
        ''' INSPECT017_3Column and DOCTOR017_CDColumn.
        ''' </summary>
        Public ReadOnly Property DOCTOR002_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDOCTOR002_CD
            End Get
        End Property
        ''' <summary>
        ''' This is the first full group of four. Numbers 003 to 040 give 38 groups of 4, which is
        ''' 152 getters. Adding the 3 for 002 and the 5 after DOCTOR040_CD makes 160.
        ''' </summary>
        Public ReadOnly Property INSPECT003_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT003_1
            End Get
        End Property
        Public ReadOnly Property INSPECT003_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT003_2
            End Get
        End Property
        Public ReadOnly Property INSPECT003_3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT003_3
            End Get
        End Property
        ''' <summary>
        ''' A DOCTOR accessor returns its column exactly as an INSPECT one does. In this file, only
        ''' the shared number in the name and the position in the list link it to the three INSPECT
        ''' columns before it.
        ''' </summary>
        Public ReadOnly Property DOCTOR003_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDOCTOR003_CD
            End Get
        End Property
        Public ReadOnly Property INSPECT004_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT004_1
            End Get
        End Property
        Public ReadOnly Property INSPECT004_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT004_2
            End Get
        End Property
        Public ReadOnly Property INSPECT004_3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT004_3
            End Get
        End Property
        Public ReadOnly Property DOCTOR004_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDOCTOR004_CD
            End Get
        End Property
        Public ReadOnly Property INSPECT005_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT005_1
            End Get
        End Property
        Public ReadOnly Property INSPECT005_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT005_2
            End Get
        End Property
        Public ReadOnly Property INSPECT005_3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT005_3
            End Get
        End Property
        Public ReadOnly Property DOCTOR005_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDOCTOR005_CD
            End Get
        End Property
        Public ReadOnly Property INSPECT006_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT006_1
            End Get
        End Property
        Public ReadOnly Property INSPECT006_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT006_2
            End Get
        End Property
        Public ReadOnly Property INSPECT006_3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT006_3
            End Get
        End Property
        Public ReadOnly Property DOCTOR006_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDOCTOR006_CD
            End Get
        End Property
        ''' <summary>
        ''' The properties are ReadOnly, so callers cannot swap in another DataColumn through them.
        ''' The object returned changes only if the backing field is reassigned inside the class.
        ''' </summary>
        Public ReadOnly Property INSPECT007_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT007_1
            End Get
        End Property
        Public ReadOnly Property INSPECT007_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT007_2
            End Get
        End Property
        Public ReadOnly Property INSPECT007_3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT007_3
            End Get
        End Property
        Public ReadOnly Property DOCTOR007_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDOCTOR007_CD
            End Get
        End Property
        Public ReadOnly Property INSPECT008_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT008_1
            End Get
        End Property
        Public ReadOnly Property INSPECT008_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT008_2
            End Get
        End Property
        Public ReadOnly Property INSPECT008_3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT008_3
            End Get
        End Property
        Public ReadOnly Property DOCTOR008_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDOCTOR008_CD
            End Get
        End Property
        Public ReadOnly Property INSPECT009_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT009_1
            End Get
        End Property
        Public ReadOnly Property INSPECT009_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT009_2
            End Get
        End Property
        Public ReadOnly Property INSPECT009_3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT009_3
            End Get
        End Property
        Public ReadOnly Property DOCTOR009_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDOCTOR009_CD
            End Get
        End Property
        Public ReadOnly Property INSPECT010_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT010_1
            End Get
        End Property
        Public ReadOnly Property INSPECT010_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT010_2
            End Get
        End Property
        Public ReadOnly Property INSPECT010_3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT010_3
            End Get
        End Property
        Public ReadOnly Property DOCTOR010_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDOCTOR010_CD
            End Get
        End Property
        Public ReadOnly Property INSPECT011_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT011_1
            End Get
        End Property
        Public ReadOnly Property INSPECT011_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT011_2
            End Get
        End Property
        Public ReadOnly Property INSPECT011_3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT011_3
            End Get
        End Property
        Public ReadOnly Property DOCTOR011_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDOCTOR011_CD
            End Get
        End Property
        ''' <summary>
        ''' Code that walks the numbered groups must build each name from the number and suffix, or
        ''' call each property directly. The getters take no index, so a group cannot be picked by a
        ''' numeric argument here.
        ''' </summary>
        Public ReadOnly Property INSPECT012_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT012_1
            End Get
        End Property
        Public ReadOnly Property INSPECT012_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT012_2
            End Get
        End Property
        Public ReadOnly Property INSPECT012_3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT012_3
            End Get
        End Property
        Public ReadOnly Property DOCTOR012_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDOCTOR012_CD
            End Get
        End Property
        Public ReadOnly Property INSPECT013_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT013_1
            End Get
        End Property
        Public ReadOnly Property INSPECT013_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT013_2
            End Get
        End Property
        Public ReadOnly Property INSPECT013_3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT013_3
            End Get
        End Property
        Public ReadOnly Property DOCTOR013_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDOCTOR013_CD
            End Get
        End Property
        Public ReadOnly Property INSPECT014_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT014_1
            End Get
        End Property
        Public ReadOnly Property INSPECT014_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT014_2
            End Get
        End Property
        Public ReadOnly Property INSPECT014_3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT014_3
            End Get
        End Property
        Public ReadOnly Property DOCTOR014_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDOCTOR014_CD
            End Get
        End Property
        Public ReadOnly Property INSPECT015_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT015_1
            End Get
        End Property
        Public ReadOnly Property INSPECT015_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT015_2
            End Get
        End Property
        Public ReadOnly Property INSPECT015_3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT015_3
            End Get
        End Property
        Public ReadOnly Property DOCTOR015_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDOCTOR015_CD
            End Get
        End Property
        Public ReadOnly Property INSPECT016_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT016_1
            End Get
        End Property
        Public ReadOnly Property INSPECT016_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT016_2
            End Get
        End Property
        Public ReadOnly Property INSPECT016_3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT016_3
            End Get
        End Property
        Public ReadOnly Property DOCTOR016_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDOCTOR016_CD
            End Get
        End Property
        Public ReadOnly Property INSPECT017_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT017_1
            End Get
        End Property
        Public ReadOnly Property INSPECT017_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT017_2
            End Get
        End Property
        Public ReadOnly Property INSPECT017_3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT017_3
            End Get
        End Property
        Public ReadOnly Property DOCTOR017_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDOCTOR017_CD
            End Get
        End Property
        Public ReadOnly Property INSPECT018_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT018_1
            End Get
        End Property
        Public ReadOnly Property INSPECT018_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT018_2
            End Get
        End Property
        Public ReadOnly Property INSPECT018_3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT018_3
            End Get
        End Property
        Public ReadOnly Property DOCTOR018_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDOCTOR018_CD
            End Get
        End Property
        Public ReadOnly Property INSPECT019_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT019_1
            End Get
        End Property
        Public ReadOnly Property INSPECT019_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT019_2
            End Get
        End Property
        Public ReadOnly Property INSPECT019_3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT019_3
            End Get
        End Property
        Public ReadOnly Property DOCTOR019_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDOCTOR019_CD
            End Get
        End Property
        Public ReadOnly Property INSPECT020_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT020_1
            End Get
        End Property
        Public ReadOnly Property INSPECT020_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT020_2
            End Get
        End Property
        Public ReadOnly Property INSPECT020_3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT020_3
            End Get
        End Property
        Public ReadOnly Property DOCTOR020_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDOCTOR020_CD
            End Get
        End Property
        Public ReadOnly Property INSPECT021_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT021_1
            End Get
        End Property
        Public ReadOnly Property INSPECT021_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT021_2
            End Get
        End Property
        Public ReadOnly Property INSPECT021_3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT021_3
            End Get
        End Property
        Public ReadOnly Property DOCTOR021_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDOCTOR021_CD
            End Get
        End Property
        ''' <summary>
        ''' Each getter reads only its own field. Adding a column to the pattern means adding both a
        ''' field and a getter of this shape, with matching names.
        ''' </summary>
        Public ReadOnly Property INSPECT022_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT022_1
            End Get
        End Property
        Public ReadOnly Property INSPECT022_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT022_2
            End Get
        End Property
        Public ReadOnly Property INSPECT022_3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT022_3
            End Get
        End Property
        Public ReadOnly Property DOCTOR022_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDOCTOR022_CD
            End Get
        End Property
        Public ReadOnly Property INSPECT023_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT023_1
            End Get
        End Property
        Public ReadOnly Property INSPECT023_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT023_2
            End Get
        End Property
        Public ReadOnly Property INSPECT023_3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT023_3
            End Get
        End Property
        Public ReadOnly Property DOCTOR023_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDOCTOR023_CD
            End Get
        End Property
        Public ReadOnly Property INSPECT024_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT024_1
            End Get
        End Property
        Public ReadOnly Property INSPECT024_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT024_2
            End Get
        End Property
        Public ReadOnly Property INSPECT024_3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT024_3
            End Get
        End Property
        Public ReadOnly Property DOCTOR024_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDOCTOR024_CD
            End Get
        End Property
        Public ReadOnly Property INSPECT025_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT025_1
            End Get
        End Property
        Public ReadOnly Property INSPECT025_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT025_2
            End Get
        End Property
        Public ReadOnly Property INSPECT025_3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT025_3
            End Get
        End Property
        Public ReadOnly Property DOCTOR025_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDOCTOR025_CD
            End Get
        End Property
        Public ReadOnly Property INSPECT026_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT026_1
            End Get
        End Property
        Public ReadOnly Property INSPECT026_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT026_2
            End Get
        End Property
        Public ReadOnly Property INSPECT026_3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT026_3
            End Get
        End Property
        Public ReadOnly Property DOCTOR026_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDOCTOR026_CD
            End Get
        End Property
        Public ReadOnly Property INSPECT027_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT027_1
            End Get
        End Property
        Public ReadOnly Property INSPECT027_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT027_2
            End Get
        End Property
        Public ReadOnly Property INSPECT027_3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT027_3
            End Get
        End Property
        Public ReadOnly Property DOCTOR027_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDOCTOR027_CD
            End Get
        End Property
        Public ReadOnly Property INSPECT028_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT028_1
            End Get
        End Property
        Public ReadOnly Property INSPECT028_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT028_2
            End Get
        End Property
        Public ReadOnly Property INSPECT028_3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT028_3
            End Get
        End Property
        Public ReadOnly Property DOCTOR028_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDOCTOR028_CD
            End Get
        End Property
        Public ReadOnly Property INSPECT029_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT029_1
            End Get
        End Property
        Public ReadOnly Property INSPECT029_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT029_2
            End Get
        End Property
        Public ReadOnly Property INSPECT029_3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT029_3
            End Get
        End Property
        Public ReadOnly Property DOCTOR029_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDOCTOR029_CD
            End Get
        End Property
        Public ReadOnly Property INSPECT030_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT030_1
            End Get
        End Property
        Public ReadOnly Property INSPECT030_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT030_2
            End Get
        End Property
        Public ReadOnly Property INSPECT030_3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT030_3
            End Get
        End Property
        Public ReadOnly Property DOCTOR030_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDOCTOR030_CD
            End Get
        End Property
        Public ReadOnly Property INSPECT031_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT031_1
            End Get
        End Property
        Public ReadOnly Property INSPECT031_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT031_2
            End Get
        End Property
        Public ReadOnly Property INSPECT031_3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT031_3
            End Get
        End Property
        Public ReadOnly Property DOCTOR031_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDOCTOR031_CD
            End Get
        End Property
        Public ReadOnly Property INSPECT032_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT032_1
            End Get
        End Property
        Public ReadOnly Property INSPECT032_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT032_2
            End Get
        End Property
        Public ReadOnly Property INSPECT032_3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT032_3
            End Get
        End Property
        Public ReadOnly Property DOCTOR032_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDOCTOR032_CD
            End Get
        End Property
        Public ReadOnly Property INSPECT033_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT033_1
            End Get
        End Property
        Public ReadOnly Property INSPECT033_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT033_2
            End Get
        End Property
        Public ReadOnly Property INSPECT033_3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT033_3
            End Get
        End Property
        Public ReadOnly Property DOCTOR033_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDOCTOR033_CD
            End Get
        End Property
        Public ReadOnly Property INSPECT034_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT034_1
            End Get
        End Property
        Public ReadOnly Property INSPECT034_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT034_2
            End Get
        End Property
        Public ReadOnly Property INSPECT034_3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT034_3
            End Get
        End Property
        Public ReadOnly Property DOCTOR034_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDOCTOR034_CD
            End Get
        End Property
        Public ReadOnly Property INSPECT035_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT035_1
            End Get
        End Property
        Public ReadOnly Property INSPECT035_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT035_2
            End Get
        End Property
        Public ReadOnly Property INSPECT035_3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT035_3
            End Get
        End Property
        Public ReadOnly Property DOCTOR035_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDOCTOR035_CD
            End Get
        End Property
        Public ReadOnly Property INSPECT036_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT036_1
            End Get
        End Property
        Public ReadOnly Property INSPECT036_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT036_2
            End Get
        End Property
        Public ReadOnly Property INSPECT036_3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT036_3
            End Get
        End Property
        Public ReadOnly Property DOCTOR036_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDOCTOR036_CD
            End Get
        End Property
        Public ReadOnly Property INSPECT037_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT037_1
            End Get
        End Property
        Public ReadOnly Property INSPECT037_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT037_2
            End Get
        End Property
        Public ReadOnly Property INSPECT037_3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT037_3
            End Get
        End Property
        Public ReadOnly Property DOCTOR037_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDOCTOR037_CD
            End Get
        End Property
        Public ReadOnly Property INSPECT038_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT038_1
            End Get
        End Property
        Public ReadOnly Property INSPECT038_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT038_2
            End Get
        End Property
        Public ReadOnly Property INSPECT038_3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT038_3
            End Get
        End Property
        Public ReadOnly Property DOCTOR038_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDOCTOR038_CD
            End Get
        End Property
        Public ReadOnly Property INSPECT039_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT039_1
            End Get
        End Property
        Public ReadOnly Property INSPECT039_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT039_2
            End Get
        End Property
        Public ReadOnly Property INSPECT039_3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT039_3
            End Get
        End Property
        Public ReadOnly Property DOCTOR039_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDOCTOR039_CD
            End Get
        End Property
        ''' <summary>
        ''' Number 040 is the last numbered group here. It has the same four-accessor layout as
        ''' every number from 003 up.
        ''' </summary>
        Public ReadOnly Property INSPECT040_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT040_1
            End Get
        End Property
        Public ReadOnly Property INSPECT040_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT040_2
            End Get
        End Property
        Public ReadOnly Property INSPECT040_3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT040_3
            End Get
        End Property
        ''' <summary>
        ''' DOCTOR040_CD ends the numbered run. The getters after it carry no number and belong to
        ''' no group of four.
        ''' </summary>
        Public ReadOnly Property DOCTOR040_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDOCTOR040_CD
            End Get
        End Property
        ''' <summary>
        ''' AUDITOR_CDColumn is the first of the five unnumbered getters. It has the same
        ''' single-field shape, returning the column field without a check.
        ''' </summary>
        Public ReadOnly Property AUDITOR_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAUDITOR_CD
            End Get
        End Property
        Public ReadOnly Property FINISHING_FLGColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFINISHING_FLG
            End Get
        End Property
        ''' <summary>
        ''' The row method SetINSPECT_FINISHING_DTNull also uses this getter to find the cell it
        ''' clears. Changing which field this property returns changes which column that method
        ''' writes.
        ''' </summary>
        Public ReadOnly Property INSPECT_FINISHING_DTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSPECT_FINISHING_DT
            End Get
        End Property
        ''' <summary>
        ''' This is a plain getter like the rest. Nothing in this file writes the column it returns.
        ''' </summary>
        Public ReadOnly Property LASTUPDUSER_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLASTUPDUSER_CD
            End Get
        End Property
        ''' <summary>
        ''' LASTUPD_DTColumn is the last accessor of the table. It returns its field unchanged, like
        ''' the other 159.
        ''' </summary>
        Public ReadOnly Property LASTUPD_DTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLASTUPD_DT
            End Get
        End Property
    End Class
    ''' <summary>
    ''' This event-argument type pairs the typed row with the DataRowAction behind a notification,
    ''' for example Add, Change, Delete or Commit. A handler can branch on the action and still use
    ''' the typed members of the row without a cast.
    ''' </summary>
    Public Class LORRIRIA_INSPECTRowChangeEvent
        Inherits Global.System.EventArgs
        ''' <summary>
        ''' In VB the ReadOnly modifier applies to every name in the declaration, so Row and Action
        ''' are both read-only fields. They can be set only in the constructor and stay fixed once
        ''' the event object exists.
        ''' </summary>
        Public ReadOnly Row As LORRIRIA_INSPECTRow, Action As Global.System.Data.DataRowAction
        ''' <summary>
        ''' The constructor stores both arguments as given, with no check. A row of Nothing is kept
        ''' as Nothing, and any DataRowAction value is accepted.
        ''' </summary>
        Public Sub New(ByVal row As LORRIRIA_INSPECTRow, ByVal action As Global.System.Data.DataRowAction)
            ' VB names are not case-sensitive, so the parameter row hides the field Row, and the
            ' Me prefix is what makes each statement assign the field. Without it, Row = row would
            ' assign the parameter to itself. The fields would then stay at Nothing and the enum's
            ' default value.
            Me.Row = row : Me.Action = action
        End Sub
    End Class
    Partial Public Class LORRIRIA_INSPECTRow
        ''' <summary>
        ''' This clears the INSPECT_FINISHING_DT cell of this row by writing DBNull through the
        ''' typed column. Afterwards, IsNull for that column reports True.
        ''' </summary>
        Public Sub SetINSPECT_FINISHING_DTNull()
            ' Convert.DBNull is the same value as DBNull.Value. Assigning it through the DataRow
            ' indexer takes the normal column-change path: ColumnChanging and ColumnChanged fire,
            ' and an Unchanged row outside an edit becomes Modified. If the column's AllowDBNull
            ' is False, the assignment throws NoNullAllowedException instead of clearing the cell.
            ' Indexing by the column object from tableLORRIRIA_INSPECT skips a name lookup.
            Me(Me.tableLORRIRIA_INSPECT.INSPECT_FINISHING_DTColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
End Class
