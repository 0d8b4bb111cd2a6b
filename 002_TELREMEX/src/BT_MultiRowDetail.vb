' A row-detail user control that finds its child controls by name, recolours a subtree of them,
' and moves focus to the first or last tab stop inside itself. SelectRow seeds the shared
' pMinIndex or pMaxIndex bound, and then GetMinControl or GetMaxControl walks the control tree
' recursively. Each walk compares every selectable tab stop by a path key that GetTabIndexString
' builds. The bound must be reset before each walk, because the recursion records a control only
' when its key beats the bound left by earlier visits. The index and update properties only store
' values for callers.
Imports System.ComponentModel

<Serializable()> _
Public Class BT_MultiRowDetail
    Inherits System.Windows.Forms.UserControl
#Region "Constants"
    ''' <summary>
    ''' Foreword looks for the lowest tab-path key and Back for the highest, while None only focuses
    ''' the row control itself.
    ''' </summary>
    Enum SelectMode
        None
        Foreword
        Back
    End Enum

    ''' <summary>
    ''' These hold the running best keys for the min and max searches. They are shared across the
    ''' recursive calls and reset by SelectRow before each search.
    ''' </summary>
    Private pMinIndex As String
    Private pMaxIndex As String
    Const C_MAX_INDEX As String = "9999"
    ''' <summary>
    ''' Pads each tab index to four digits so that keys of equal depth compare as strings the same
    ''' way as numbers: for example, 7 becomes 0007, which sorts before 0012.
    ''' </summary>
    Const C_FORMAT As String = "0000"

#End Region

#Region "Property"
    <Description("データソースのインデックスを設定、取得します。")> _
    <Category("カスタムプロパティ")> _
    <Browsable(True)> _
    <DefaultValue(0)> _
    Public Property Index() As Integer
        Get
            Return _Index
        End Get
        Set(ByVal value As Integer)
            Me._Index = value
        End Set
    End Property
    Private _Index As Integer

    <Description("削除行を含まないのインデックスを設定、取得します。")> _
    <Category("カスタムプロパティ")> _
    <Browsable(True)> _
    <DefaultValue(0)> _
    Public Property ViewIndex() As Integer
        Get
            Return _ViewIndex
        End Get
        Set(ByVal value As Integer)
            Me._ViewIndex = value
        End Set
    End Property
    Private _ViewIndex As Integer

    <Description("明細部のインデックスを設定、取得します。")> _
    <Category("カスタムプロパティ")> _
    <Browsable(True)> _
    <DefaultValue(0)> _
    Public Property DetailIndex() As Integer
        Get
            Return _DetailIndex
        End Get
        Set(ByVal value As Integer)
            Me._DetailIndex = value
        End Set
    End Property
    Private _DetailIndex As Integer

    <Description("明細部の更新フラグを設定、取得します。")> _
    <Category("カスタムプロパティ")> _
    <Browsable(True)> _
    <DefaultValue(False)> _
    Public Property Updated() As Boolean
        Get
            Return _Updated
        End Get
        Set(ByVal value As Boolean)
            Me._Updated = value
        End Set
    End Property
    Private _Updated As Boolean

    <Description("コントロール名よりコントロールを取得します。")> _
    <Category("カスタムプロパティ")> _
    <Browsable(False)> _
    Default Public ReadOnly Property Control(ByVal strControlName As String) As Control
        Get
            ' Searches all descendants, not just direct children. With duplicate names the first
            ' match wins, and no match returns Nothing.
            Dim ctls As Control() = Me.Controls.Find(strControlName, True)
            If ctls.Length > 0 Then
                Return ctls(0)
            Else
                Return Nothing
            End If
        End Get
    End Property

    <Description("明細部の最初のサイズを設定、取得します。")> _
    <Category("カスタムプロパティ")> _
    <Browsable(False)> _
    Public Property OrgSize() As Size
        Get
            Return Me._OrgSize
        End Get
        Set(ByVal value As Size)
            ' Only the first non-empty assignment is kept and later sets are ignored, so the
            ' original size survives any later resizing.
            If Me._OrgSize.IsEmpty Then
                Me._OrgSize = value
            End If
        End Set
    End Property
    Private _OrgSize As Size

#End Region

#Region "Method"
    Public Sub SetBackColor(ByVal cl As Color, ByVal SpecialControlName As String)
        Try
            ' An empty name recolours the whole control, and a name that matches nothing leaves
            ' all colours unchanged.
            If String.IsNullOrEmpty(SpecialControlName) Then
                SetBackColorSub(Me, cl)
            Else
                Dim ctls As Control() = Me.Controls.Find(SpecialControlName, True)
                If ctls.Length > 0 Then
                    SetBackColorSub(ctls(0), cl)
                End If
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub SetBackColorSub(ByVal pctl As Control, ByVal cl As Color)
        Try
            pctl.BackColor = cl

            ' 以下の処理を全てのコントロールに設定する
            Dim ctl As Control
            For Each ctl In pctl.Controls
                ' Containers are always recoloured when the recursion enters them, but among leaf
                ' controls only labels are, so other leaf controls keep their own background.
                If ctl.Controls.Count > 0 Then
                    SetBackColorSub(ctl, cl)
                Else
                    If TypeOf (ctl) Is System.Windows.Forms.Label Then
                        ctl.BackColor = cl
                    End If
                End If
            Next
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Public Sub SelectRow(ByVal SelMode As SelectMode)
        Try
            Dim selControl As Control = Nothing
            If SelMode = SelectMode.None Then
                Me.Select()
                Exit Sub
            ElseIf SelMode = SelectMode.Foreword Then
                ' The search keeps a candidate only when its key sorts below this seed.
                pMinIndex = C_MAX_INDEX
                selControl = GetMinControl(Me)
            Else
                ' Seeded with an empty string, which sorts below every key, so that any key replaces it.
                pMaxIndex = String.Empty
                selControl = GetMaxControl(Me)
            End If
            ' When no selectable tab stop is found, focus falls back to the row control itself.
            If selControl IsNot Nothing Then
                selControl.Select()
            Else
                Me.Select()
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Function GetMinControl(ByVal ctlParent As Control) As Control
        Try
            Dim minctl As Control = Nothing
            Dim chkctl As Control
            Dim chkIndex As String
            For Each chkctl In ctlParent.Controls
                '行コントロールが選択可能か否かに係わらず判定を行う
                If chkctl.Controls.Count > 0 AndAlso _
                Not (TypeOf (chkctl) Is BT_Date OrElse TypeOf (chkctl) Is BT_Button) Then '無限ループ防止
                    Dim setctl As Control = GetMinControl(chkctl)
                    ' A non-null result means the walk into the child lowered the shared
                    ' pMinIndex, so that control beats everything seen so far and replaces the
                    ' current candidate.
                    If setctl IsNot Nothing Then minctl = setctl

                    ' The container also competes with its children. Its key is a prefix of theirs
                    ' and sorts first, so for example 0001 wins over 00010002 when the container
                    ' is itself a tab stop.
                    If chkctl.CanSelect AndAlso chkctl.TabStop Then
                        chkIndex = GetTabIndexString(chkctl)
                        If chkIndex < pMinIndex Then
                            pMinIndex = chkIndex
                            minctl = chkctl
                        End If
                    End If

                Else
                    If chkctl.CanSelect AndAlso chkctl.TabStop Then
                        chkIndex = GetTabIndexString(chkctl)
                        If chkIndex < pMinIndex Then
                            pMinIndex = chkIndex
                            minctl = chkctl
                        End If
                    End If
                End If
            Next
            Return minctl
        Catch ex As Exception
            Throw
        End Try
    End Function

    Private Function GetMaxControl(ByVal ctlParent As Control) As Control
        Try
            Dim maxctl As Control = Nothing
            Dim chkctl As Control
            Dim chkIndex As String
            For Each chkctl In ctlParent.Controls
                '行コントロールが選択可能か否かに係わらず判定を行う
                If chkctl.Controls.Count > 0 AndAlso _
                Not (TypeOf (chkctl) Is BT_Date OrElse TypeOf (chkctl) Is BT_Button) Then    '無限ループ防止
                    Dim setctl As Control = GetMaxControl(chkctl)
                    ' As in the min search, a non-null result from the child walk has already
                    ' raised pMaxIndex, so it replaces the candidate.
                    If setctl IsNot Nothing Then maxctl = setctl

                    If chkctl.CanSelect AndAlso chkctl.TabStop Then
                        chkIndex = GetTabIndexString(chkctl)
                        ' The container is checked after its children. Its key is a prefix of
                        ' theirs and sorts lower, so it cannot displace a child that was already
                        ' chosen.
                        If chkIndex > pMaxIndex Then
                            pMaxIndex = chkIndex
                            maxctl = chkctl
                        End If
                    End If
                Else
                    If chkctl.CanSelect AndAlso chkctl.TabStop Then
                        chkIndex = GetTabIndexString(chkctl)
                        If chkIndex > pMaxIndex Then
                            pMaxIndex = chkIndex
                            maxctl = chkctl
                        End If
                    End If
                End If
            Next
            Return maxctl
        Catch ex As Exception
            Throw
        End Try
    End Function

    Private Function GetTabIndexString(ByVal ctl As Control) As String
        Try
            Dim chkctl As Control
            Dim chkIndex As String = ""
            chkctl = ctl
            Do
                ' Stops at the enclosing row control so the key reflects tab order within this row
                ' only. A control that is itself a row adds nothing to the key.
                If TypeOf chkctl Is BT_MultiRowDetail Then Exit Do
                ' Each ancestor's index is placed in front, so outer tab order dominates: a
                ' control with TabIndex 2 inside a panel with TabIndex 1 gives 00010002, which
                ' sorts before any key from a panel with TabIndex 2, such as 00020000.
                chkIndex = Format(chkctl.TabIndex, C_FORMAT) & chkIndex
                ' A control with no parent ends the walk, and the key then holds only the levels
                ' that were visited.
                If chkctl.Parent Is Nothing Then Exit Do
                chkctl = chkctl.Parent
            Loop
            Return chkIndex
        Catch ex As Exception
            Throw
        End Try
    End Function
#End Region

End Class
