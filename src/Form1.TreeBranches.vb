' Reads, overwrites and clears branches of a nested command tree in currentMyListviewItemTree_,
' and keeps the command listview selections and the history list in step with it. Each branch
' holds an Item array and a Count, and each item can hold a further branch in SubListviewItems,
' down to seven levels. A branch is reached from the tree at globalCurrentMyListviewTreeIndex_ by
' indexing Item with one selected index per level. Lookups and the selection handlers read these
' indices from globalCommandsListviewCurrentlySelected_, while the set and clear functions take
' them from a selectedIndiceS array; slot 0 is never read on any of these paths. A handler for
' listview n stores the picked row in slot n, so slots 1 to n-1 must already point at existing
' items before listview n changes selection.
Imports System.text
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Declarations"

#End Region

#Region "Functions for tree navigation"
    ''' <summary>
    ''' Returns the list shown in the command listview at level_, walking down from the current tree
    ''' through the global selections. For example, level 3 is
    ''' tree.Item(sel(1)).SubListviewItems.Item(sel(2)).SubListviewItems. A level outside 1 to 7
    ''' matches no case and returns the default value of MyListviewItemsStruct.
    ''' </summary>
    Function GetCurrentMyListviewItemTreeLevel(ByVal level_ As Integer) As MyListviewItemsStruct
        ' The indices come from globalCommandsListviewCurrentlySelected_, not from a parameter, so
        ' the result follows whatever the selection handlers stored last. Level n reads slots 1 to
        ' n-1. If a branch on the path has no Item array, or a slot is past the upper bound of the
        ' array it indexes, the expression throws and does not return an empty branch.
        Select Case level_
            Case 1
                ' Level 1 reads no slot at all; it is the whole tree chosen by
                ' globalCurrentMyListviewTreeIndex_.
                Return currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_)
            Case 2
                Return currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item(globalCommandsListviewCurrentlySelected_(1)).SubListviewItems
            Case 3
                Return currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item(globalCommandsListviewCurrentlySelected_(1)).SubListviewItems.Item(globalCommandsListviewCurrentlySelected_(2)).SubListviewItems
            Case 4
                Return currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item(globalCommandsListviewCurrentlySelected_(1)).SubListviewItems.Item(globalCommandsListviewCurrentlySelected_(2)).SubListviewItems.Item(globalCommandsListviewCurrentlySelected_(3)).SubListviewItems
            Case 5
                Return currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item(globalCommandsListviewCurrentlySelected_(1)).SubListviewItems.Item(globalCommandsListviewCurrentlySelected_(2)).SubListviewItems.Item(globalCommandsListviewCurrentlySelected_(3)).SubListviewItems.Item(globalCommandsListviewCurrentlySelected_(4)).SubListviewItems
            Case 6
                Return currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item(globalCommandsListviewCurrentlySelected_(1)).SubListviewItems.Item(globalCommandsListviewCurrentlySelected_(2)).SubListviewItems.Item(globalCommandsListviewCurrentlySelected_(3)).SubListviewItems.Item(globalCommandsListviewCurrentlySelected_(4)).SubListviewItems.Item(globalCommandsListviewCurrentlySelected_(5)).SubListviewItems
            Case 7
                Return currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item(globalCommandsListviewCurrentlySelected_(1)).SubListviewItems.Item(globalCommandsListviewCurrentlySelected_(2)).SubListviewItems.Item(globalCommandsListviewCurrentlySelected_(3)).SubListviewItems.Item(globalCommandsListviewCurrentlySelected_(4)).SubListviewItems.Item(globalCommandsListviewCurrentlySelected_(5)).SubListviewItems.Item(globalCommandsListviewCurrentlySelected_(6)).SubListviewItems
        End Select
    End Function
    ''' <summary>
    ''' Copies the values of branch_ into the branch already in the tree at level_, field by field.
    ''' Each item's SubListviewItems and the branch's ExtractDataOfSelectedItemOnly and
    ''' IsEndOfBranch are not touched, so everything hanging below the branch keeps its state. Every
    ''' level writes through the full path into the tree because GetCurrentMyListviewItemTreeLevel
    ''' hands the branch back as a value, and a field set on a returned structure does not reach the
    ''' tree.
    ''' </summary>
    Function SetMyListviewItemTreeBranch_(ByVal level_ As Integer, ByVal selectedIndiceS() As Integer, ByVal branch_ As MyListviewItemsStruct) As Integer
        ' i is a position shared by branch_.Item and the target Item, so items are matched by
        ' index and not by their text.
        Dim i As Integer

        ' The path comes from selectedIndiceS, so a caller can write to a branch other than the
        ' one the listviews show now. Level n reads slots 1 to n-1; a shorter array throws. A
        ' level outside 1 to 7 matches no case and writes nothing. The function has no Return, so
        ' when it completes it gives 0.
        Select Case level_
            Case 1
                ' The target Item array must already hold at least branch_.Count elements, because
                ' nothing is resized here. When branch_.Count is 0 the loop is skipped and only
                ' the selection and the count are copied.
                For i = 0 To branch_.Count - 1
                    currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item(i).TextValue = branch_.Item(i).TextValue
                    currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item(i).IsCheckedInListview = branch_.Item(i).IsCheckedInListview
                    currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item(i).CheckboxAndTextboxValue = branch_.Item(i).CheckboxAndTextboxValue
                    currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item(i).IsChecked = branch_.Item(i).IsChecked
                    currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item(i).QuoteIfSpace = branch_.Item(i).QuoteIfSpace
                    currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item(i).TextAndComboTextValue = branch_.Item(i).TextAndComboTextValue
                Next
                ' These two lines run even when the loop was skipped. Items past the new Count are
                ' not cleared. For example, a target with 5 items and a branch_ with Count 3 gets
                ' items 0 to 2 overwritten, while items 3 and 4 keep their old values but fall
                ' outside Count 3.
                currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).CurrentlySelectedItem = branch_.CurrentlySelectedItem
                currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Count = branch_.Count
            Case 2
                ' This is the level 1 copy one step deeper. The target is the sub-list of item
                ' selectedIndiceS(1), and its Item array must already exist with at least
                ' branch_.Count elements, or the loop throws partway through.
                For i = 0 To branch_.Count - 1
                    currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item(selectedIndiceS(1)).SubListviewItems.Item(i).TextValue = branch_.Item(i).TextValue
                    currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item(selectedIndiceS(1)).SubListviewItems.Item(i).IsCheckedInListview = branch_.Item(i).IsCheckedInListview
                    currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item(selectedIndiceS(1)).SubListviewItems.Item(i).CheckboxAndTextboxValue = branch_.Item(i).CheckboxAndTextboxValue
                    currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item(selectedIndiceS(1)).SubListviewItems.Item(i).IsChecked = branch_.Item(i).IsChecked
                    currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item(selectedIndiceS(1)).SubListviewItems.Item(i).QuoteIfSpace = branch_.Item(i).QuoteIfSpace
                    currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item(selectedIndiceS(1)).SubListviewItems.Item(i).TextAndComboTextValue = branch_.Item(i).TextAndComboTextValue
                Next
                currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item(selectedIndiceS(1)).SubListviewItems.CurrentlySelectedItem = branch_.CurrentlySelectedItem
                currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item(selectedIndiceS(1)).SubListviewItems.Count = branch_.Count
            ' Two slots now pick the path: slot 1 in the top list, then slot 2 in that item's
            ' sub-list.
            Case 3
                For i = 0 To branch_.Count - 1
                    currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item(selectedIndiceS(1)).SubListviewItems.Item(selectedIndiceS(2)).SubListviewItems.Item(i).TextValue = branch_.Item(i).TextValue
                    currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item(selectedIndiceS(1)).SubListviewItems.Item(selectedIndiceS(2)).SubListviewItems.Item(i).IsCheckedInListview = branch_.Item(i).IsCheckedInListview
                    currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item(selectedIndiceS(1)).SubListviewItems.Item(selectedIndiceS(2)).SubListviewItems.Item(i).CheckboxAndTextboxValue = branch_.Item(i).CheckboxAndTextboxValue
                    currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item(selectedIndiceS(1)).SubListviewItems.Item(selectedIndiceS(2)).SubListviewItems.Item(i).IsChecked = branch_.Item(i).IsChecked
                    currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item(selectedIndiceS(1)).SubListviewItems.Item(selectedIndiceS(2)).SubListviewItems.Item(i).QuoteIfSpace = branch_.Item(i).QuoteIfSpace
                    currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item(selectedIndiceS(1)).SubListviewItems.Item(selectedIndiceS(2)).SubListviewItems.Item(i).TextAndComboTextValue = branch_.Item(i).TextAndComboTextValue
                Next
                currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item(selectedIndiceS(1)).SubListviewItems.Item(selectedIndiceS(2)).SubListviewItems.CurrentlySelectedItem = branch_.CurrentlySelectedItem
                currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item(selectedIndiceS(1)).SubListviewItems.Item(selectedIndiceS(2)).SubListviewItems.Count = branch_.Count
            ' Slots 1 to 3 pick the path. Every field write repeats the full chain so that it
            ' lands in the tree and not in a copy.
            Case 4
                For i = 0 To branch_.Count - 1
                    currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item(selectedIndiceS(1)).SubListviewItems.Item(selectedIndiceS(2)).SubListviewItems.Item(selectedIndiceS(3)).SubListviewItems.Item(i).TextValue = branch_.Item(i).TextValue
                    currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item(selectedIndiceS(1)).SubListviewItems.Item(selectedIndiceS(2)).SubListviewItems.Item(selectedIndiceS(3)).SubListviewItems.Item(i).IsCheckedInListview = branch_.Item(i).IsCheckedInListview
                    currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item(selectedIndiceS(1)).SubListviewItems.Item(selectedIndiceS(2)).SubListviewItems.Item(selectedIndiceS(3)).SubListviewItems.Item(i).CheckboxAndTextboxValue = branch_.Item(i).CheckboxAndTextboxValue
                    currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item(selectedIndiceS(1)).SubListviewItems.Item(selectedIndiceS(2)).SubListviewItems.Item(selectedIndiceS(3)).SubListviewItems.Item(i).IsChecked = branch_.Item(i).IsChecked
                    currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item(selectedIndiceS(1)).SubListviewItems.Item(selectedIndiceS(2)).SubListviewItems.Item(selectedIndiceS(3)).SubListviewItems.Item(i).QuoteIfSpace = branch_.Item(i).QuoteIfSpace
                    currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item(selectedIndiceS(1)).SubListviewItems.Item(selectedIndiceS(2)).SubListviewItems.Item(selectedIndiceS(3)).SubListviewItems.Item(i).TextAndComboTextValue = branch_.Item(i).TextAndComboTextValue
                Next
                currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item(selectedIndiceS(1)).SubListviewItems.Item(selectedIndiceS(2)).SubListviewItems.Item(selectedIndiceS(3)).SubListviewItems.CurrentlySelectedItem = branch_.CurrentlySelectedItem
                currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item(selectedIndiceS(1)).SubListviewItems.Item(selectedIndiceS(2)).SubListviewItems.Item(selectedIndiceS(3)).SubListviewItems.Count = branch_.Count
            ' Slots 1 to 4 pick the path. A branch in the middle with no Item array makes the
            ' first write throw.
            Case 5
                For i = 0 To branch_.Count - 1
                    currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item(selectedIndiceS(1)).SubListviewItems.Item(selectedIndiceS(2)).SubListviewItems.Item(selectedIndiceS(3)).SubListviewItems.Item(selectedIndiceS(4)).SubListviewItems.Item(i).TextValue = branch_.Item(i).TextValue
                    currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item(selectedIndiceS(1)).SubListviewItems.Item(selectedIndiceS(2)).SubListviewItems.Item(selectedIndiceS(3)).SubListviewItems.Item(selectedIndiceS(4)).SubListviewItems.Item(i).IsCheckedInListview = branch_.Item(i).IsCheckedInListview
                    currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item(selectedIndiceS(1)).SubListviewItems.Item(selectedIndiceS(2)).SubListviewItems.Item(selectedIndiceS(3)).SubListviewItems.Item(selectedIndiceS(4)).SubListviewItems.Item(i).CheckboxAndTextboxValue = branch_.Item(i).CheckboxAndTextboxValue
                    currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item(selectedIndiceS(1)).SubListviewItems.Item(selectedIndiceS(2)).SubListviewItems.Item(selectedIndiceS(3)).SubListviewItems.Item(selectedIndiceS(4)).SubListviewItems.Item(i).IsChecked = branch_.Item(i).IsChecked
                    currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item(selectedIndiceS(1)).SubListviewItems.Item(selectedIndiceS(2)).SubListviewItems.Item(selectedIndiceS(3)).SubListviewItems.Item(selectedIndiceS(4)).SubListviewItems.Item(i).QuoteIfSpace = branch_.Item(i).QuoteIfSpace
                    currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item(selectedIndiceS(1)).SubListviewItems.Item(selectedIndiceS(2)).SubListviewItems.Item(selectedIndiceS(3)).SubListviewItems.Item(selectedIndiceS(4)).SubListviewItems.Item(i).TextAndComboTextValue = branch_.Item(i).TextAndComboTextValue
                Next
                currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item(selectedIndiceS(1)).SubListviewItems.Item(selectedIndiceS(2)).SubListviewItems.Item(selectedIndiceS(3)).SubListviewItems.Item(selectedIndiceS(4)).SubListviewItems.CurrentlySelectedItem = branch_.CurrentlySelectedItem
                currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item(selectedIndiceS(1)).SubListviewItems.Item(selectedIndiceS(2)).SubListviewItems.Item(selectedIndiceS(3)).SubListviewItems.Item(selectedIndiceS(4)).SubListviewItems.Count = branch_.Count
            ' Slots 1 to 5 pick the path. As at every level, CurrentlySelectedItem and Count are
            ' set only after the items.
            Case 6
                For i = 0 To branch_.Count - 1
                    currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item(selectedIndiceS(1)).SubListviewItems.Item(selectedIndiceS(2)).SubListviewItems.Item(selectedIndiceS(3)).SubListviewItems.Item(selectedIndiceS(4)).SubListviewItems.Item(selectedIndiceS(5)).SubListviewItems.Item(i).TextValue = branch_.Item(i).TextValue
                    currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item(selectedIndiceS(1)).SubListviewItems.Item(selectedIndiceS(2)).SubListviewItems.Item(selectedIndiceS(3)).SubListviewItems.Item(selectedIndiceS(4)).SubListviewItems.Item(selectedIndiceS(5)).SubListviewItems.Item(i).IsCheckedInListview = branch_.Item(i).IsCheckedInListview
                    currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item(selectedIndiceS(1)).SubListviewItems.Item(selectedIndiceS(2)).SubListviewItems.Item(selectedIndiceS(3)).SubListviewItems.Item(selectedIndiceS(4)).SubListviewItems.Item(selectedIndiceS(5)).SubListviewItems.Item(i).CheckboxAndTextboxValue = branch_.Item(i).CheckboxAndTextboxValue
                    currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item(selectedIndiceS(1)).SubListviewItems.Item(selectedIndiceS(2)).SubListviewItems.Item(selectedIndiceS(3)).SubListviewItems.Item(selectedIndiceS(4)).SubListviewItems.Item(selectedIndiceS(5)).SubListviewItems.Item(i).IsChecked = branch_.Item(i).IsChecked
                    currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item(selectedIndiceS(1)).SubListviewItems.Item(selectedIndiceS(2)).SubListviewItems.Item(selectedIndiceS(3)).SubListviewItems.Item(selectedIndiceS(4)).SubListviewItems.Item(selectedIndiceS(5)).SubListviewItems.Item(i).QuoteIfSpace = branch_.Item(i).QuoteIfSpace
                    currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item(selectedIndiceS(1)).SubListviewItems.Item(selectedIndiceS(2)).SubListviewItems.Item(selectedIndiceS(3)).SubListviewItems.Item(selectedIndiceS(4)).SubListviewItems.Item(selectedIndiceS(5)).SubListviewItems.Item(i).TextAndComboTextValue = branch_.Item(i).TextAndComboTextValue
                Next
                currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item(selectedIndiceS(1)).SubListviewItems.Item(selectedIndiceS(2)).SubListviewItems.Item(selectedIndiceS(3)).SubListviewItems.Item(selectedIndiceS(4)).SubListviewItems.Item(selectedIndiceS(5)).SubListviewItems.CurrentlySelectedItem = branch_.CurrentlySelectedItem
                currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item(selectedIndiceS(1)).SubListviewItems.Item(selectedIndiceS(2)).SubListviewItems.Item(selectedIndiceS(3)).SubListviewItems.Item(selectedIndiceS(4)).SubListviewItems.Item(selectedIndiceS(5)).SubListviewItems.Count = branch_.Count
            ' This is the deepest level handled: slots 1 to 6 lead to the sub-list being written.
            ' A call with level 8 lands in no case and changes nothing.
            Case 7
                For i = 0 To branch_.Count - 1
                    currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item(selectedIndiceS(1)).SubListviewItems.Item(selectedIndiceS(2)).SubListviewItems.Item(selectedIndiceS(3)).SubListviewItems.Item(selectedIndiceS(4)).SubListviewItems.Item(selectedIndiceS(5)).SubListviewItems.Item(selectedIndiceS(6)).SubListviewItems.Item(i).TextValue = branch_.Item(i).TextValue
                    currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item(selectedIndiceS(1)).SubListviewItems.Item(selectedIndiceS(2)).SubListviewItems.Item(selectedIndiceS(3)).SubListviewItems.Item(selectedIndiceS(4)).SubListviewItems.Item(selectedIndiceS(5)).SubListviewItems.Item(selectedIndiceS(6)).SubListviewItems.Item(i).IsCheckedInListview = branch_.Item(i).IsCheckedInListview
                    currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item(selectedIndiceS(1)).SubListviewItems.Item(selectedIndiceS(2)).SubListviewItems.Item(selectedIndiceS(3)).SubListviewItems.Item(selectedIndiceS(4)).SubListviewItems.Item(selectedIndiceS(5)).SubListviewItems.Item(selectedIndiceS(6)).SubListviewItems.Item(i).CheckboxAndTextboxValue = branch_.Item(i).CheckboxAndTextboxValue
                    currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item(selectedIndiceS(1)).SubListviewItems.Item(selectedIndiceS(2)).SubListviewItems.Item(selectedIndiceS(3)).SubListviewItems.Item(selectedIndiceS(4)).SubListviewItems.Item(selectedIndiceS(5)).SubListviewItems.Item(selectedIndiceS(6)).SubListviewItems.Item(i).IsChecked = branch_.Item(i).IsChecked
                    currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item(selectedIndiceS(1)).SubListviewItems.Item(selectedIndiceS(2)).SubListviewItems.Item(selectedIndiceS(3)).SubListviewItems.Item(selectedIndiceS(4)).SubListviewItems.Item(selectedIndiceS(5)).SubListviewItems.Item(selectedIndiceS(6)).SubListviewItems.Item(i).QuoteIfSpace = branch_.Item(i).QuoteIfSpace
                    currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item(selectedIndiceS(1)).SubListviewItems.Item(selectedIndiceS(2)).SubListviewItems.Item(selectedIndiceS(3)).SubListviewItems.Item(selectedIndiceS(4)).SubListviewItems.Item(selectedIndiceS(5)).SubListviewItems.Item(selectedIndiceS(6)).SubListviewItems.Item(i).TextAndComboTextValue = branch_.Item(i).TextAndComboTextValue
                Next
                currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item(selectedIndiceS(1)).SubListviewItems.Item(selectedIndiceS(2)).SubListviewItems.Item(selectedIndiceS(3)).SubListviewItems.Item(selectedIndiceS(4)).SubListviewItems.Item(selectedIndiceS(5)).SubListviewItems.Item(selectedIndiceS(6)).SubListviewItems.CurrentlySelectedItem = branch_.CurrentlySelectedItem
                currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item(selectedIndiceS(1)).SubListviewItems.Item(selectedIndiceS(2)).SubListviewItems.Item(selectedIndiceS(3)).SubListviewItems.Item(selectedIndiceS(4)).SubListviewItems.Item(selectedIndiceS(5)).SubListviewItems.Item(selectedIndiceS(6)).SubListviewItems.Count = branch_.Count
        End Select
    End Function
    ''' <summary>
    ''' Assigning Nothing drops the Item array and count of the branch at level_, and every deeper
    ''' level goes with it. Level 1 wipes the whole current tree at
    ''' globalCurrentMyListviewTreeIndex_. Level n wipes the sub-list of the item picked at level
    ''' n-1, found through selectedIndiceS slots 1 to n-1. After this, lookups and
    ''' SetMyListviewItemTreeBranch_ find no Item array at that level until the branch is assigned
    ''' again.
    ''' </summary>
    Function ClearMyListviewItemTreeBranch_(ByVal level_ As Integer, ByVal selectedIndiceS() As Integer) As MyListviewItemsStruct
        ' Assigning Nothing to a structure resets every field to its default. So
        ' CurrentlySelectedItem, ExtractDataOfSelectedItemOnly and IsEndOfBranch are reset as
        ' well, whereas SetMyListviewItemTreeBranch_ leaves the two flags alone. The path down to
        ' the branch must still exist, or the call throws before anything is cleared. With no
        ' Return, the function always hands back the default branch.
        Select Case level_
            Case 1
                ' Only the entry at globalCurrentMyListviewTreeIndex_ is reset; the other trees in
                ' currentMyListviewItemTree_ keep their content.
                currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_) = Nothing
            Case 2
                ' Only the sub-list of item selectedIndiceS(1) is reset. That item's own fields,
                ' such as TextValue, and its sibling items stay as they were.
                currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item(selectedIndiceS(1)).SubListviewItems = Nothing
            Case 3
                currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item(selectedIndiceS(1)).SubListviewItems.Item(selectedIndiceS(2)).SubListviewItems = Nothing
            Case 4
                currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item(selectedIndiceS(1)).SubListviewItems.Item(selectedIndiceS(2)).SubListviewItems.Item(selectedIndiceS(3)).SubListviewItems = Nothing
            Case 5
                currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item(selectedIndiceS(1)).SubListviewItems.Item(selectedIndiceS(2)).SubListviewItems.Item(selectedIndiceS(3)).SubListviewItems.Item(selectedIndiceS(4)).SubListviewItems = Nothing
            Case 6
                currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item(selectedIndiceS(1)).SubListviewItems.Item(selectedIndiceS(2)).SubListviewItems.Item(selectedIndiceS(3)).SubListviewItems.Item(selectedIndiceS(4)).SubListviewItems.Item(selectedIndiceS(5)).SubListviewItems = Nothing
            Case 7
                currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item(selectedIndiceS(1)).SubListviewItems.Item(selectedIndiceS(2)).SubListviewItems.Item(selectedIndiceS(3)).SubListviewItems.Item(selectedIndiceS(4)).SubListviewItems.Item(selectedIndiceS(5)).SubListviewItems.Item(selectedIndiceS(6)).SubListviewItems = Nothing
        End Select
    End Function
    ''' <summary>
    ''' Gives a branch with no Item array and no count, the state ClearMyListviewItemTreeBranch_
    ''' leaves behind.
    ''' </summary>
    Function EmptyMyListviewItemsBranch() As MyListviewItemsStruct
        Return Nothing
    End Function
    ''' <summary>
    ''' Builds a branch that has its own newly allocated top-level Item array, so a later ReDim or
    ''' element assignment on the result's Item does not alter branch_.Item. Each element is stored
    ''' through CopyListviewItem. All four scalar fields are carried over, including the two flags
    ''' that SetMyListviewItemTreeBranch_ skips.
    ''' </summary>
    Function ReturnCopyOfMyListviewItemsBranch(ByVal branch_ As MyListviewItemsStruct) As MyListviewItemsStruct
        Dim ii As Integer
        Dim localBranchdatasource_ As MyListviewItemsStruct

        ' ReDim takes an upper bound, so this allocates Count + 1 slots. For Count 3 the indices
        ' run from 0 to 3; the loop fills 0 to 2 and slot 3 keeps its default. For Count 0 there
        ' is one default slot and the loop does not run.
        ReDim localBranchdatasource_.Item(branch_.Count)

        For ii = 0 To branch_.Count - 1
            localBranchdatasource_.Item(ii) = CopyListviewItem(branch_.Item(ii))
        Next ii

        localBranchdatasource_.CurrentlySelectedItem = branch_.CurrentlySelectedItem
        localBranchdatasource_.ExtractDataOfSelectedItemOnly = branch_.ExtractDataOfSelectedItemOnly
        localBranchdatasource_.IsEndOfBranch = branch_.IsEndOfBranch
        localBranchdatasource_.Count = branch_.Count

        Return localBranchdatasource_
    End Function
    ''' <summary>
    ''' Returns the item exactly as it was passed in. ReturnCopyOfMyListviewItemsBranch stores every
    ''' element it copies through this function.
    ''' </summary>
    Function CopyListviewItem(ByVal item_ As MyListviewItemStruct) As MyListviewItemStruct
        Return item_
    End Function
#End Region

#Region "Historylistview procedures"
    ''' <summary>
    ''' Adds Branch(0) of globalHistoryTree_ as the top row of HistoryListView and trims the list to
    ''' globalHistoryLevels_ rows.
    ''' </summary>
    Function UpdateHistoryView() As Integer
        ' Static keeps this flag between calls, starting at True. The first call colours its row
        ' with evencolor, the second with oddcolor, and so on in turn. The colour follows the
        ' number of calls, not the row's position. Each row keeps the BackColor it was given and
        ' new rows go on top, so neighbouring rows still alternate.
        Static usealternatecolor As Boolean = True
        Dim evencolor As Color = Color.FromArgb(0, 80, 0)
        Dim oddcolor As Color = Color.FromArgb(0, 50, 0)
        Dim rowcolor As Color

        If usealternatecolor = True Then
            rowcolor = evencolor
            usealternatecolor = False
        Else
            usealternatecolor = True
            rowcolor = oddcolor
        End If


        ' Branch(0) must already hold the entry to show when this runs. After the insert, each
        ' older row has moved down one place, so index 0 is always the newest row.
        HistoryListView.Items.Insert(0, globalHistoryTree_.Branch(0).Syntax)
        HistoryListView.Items(0).BackColor = rowcolor
        ' Scrolls back to the top so the new row can be seen even if the user had scrolled down
        ' the list.
        HistoryListView.EnsureVisible(0)
        ' At most one row is removed per call. If the list held no more than globalHistoryLevels_
        ' rows before the insert, the row at that index is the bottom, oldest one. For example,
        ' with a limit of 10 and 10 rows, the insert makes 11 and RemoveAt(10) brings the list
        ' back to 10. With a limit of 0, the row just inserted is removed again.
        If HistoryListView.Items.Count > globalHistoryLevels_ Then
            HistoryListView.Items.RemoveAt(globalHistoryLevels_)
        End If

        ' Enabled on every call; nothing in this function turns it off again.
        ClearHistoryWindowToolStripMenuItem.Enabled = True

    End Function
#End Region

#Region "Commandslistview procedures"
    ''' <summary>
    ''' SelectedIndexChanged also fires when a row loses its selection, for example while the user
    ''' moves from one row to another. The Count check skips that moment, when nothing is selected,
    ''' so slot 1 never gets an index of a missing row.
    ''' </summary>
    Private Sub CommandsListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CommandsListView1.SelectedIndexChanged
        If CommandsListView1.SelectedItems.Count > 0 Then
            ' Only the first selected row is used; if the listview allows more than one selection,
            ' the others are ignored.
            globalCommandsListviewCurrentlySelected_(1) = CommandsListView1.SelectedItems(0).Index
            ' The tree is written before globalCurrentMyListviewItemsBranch_ is set, so that
            ' snapshot already carries the new selection.
            currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).CurrentlySelectedItem = globalCommandsListviewCurrentlySelected_(1)
            globalCurrentMyListviewItemsBranch_ = currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_)
            ' ProcessCommandsListviews is called only after the slot, the tree's
            ' CurrentlySelectedItem and globalCurrentMyListviewItemsBranch_ all hold the new
            ' selection. Moving this call earlier would let it see the old selection.
            ProcessCommandsListviews(1)
        End If
    End Sub
    ''' <summary>
    ''' Follows the same order as the CommandsListView1 handler, one level down. Slot 1 must still
    ''' hold the row picked in CommandsListView1, because that row decides whose sub-list this
    ''' listview belongs to.
    ''' </summary>
    Private Sub CommandsListView2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CommandsListView2.SelectedIndexChanged
        If CommandsListView2.SelectedItems.Count > 0 Then
            globalCommandsListviewCurrentlySelected_(2) = CommandsListView2.SelectedItems(0).Index

            ' Written through the full tree path rather than through
            ' GetCurrentMyListviewItemTreeLevel(2), so the selection is stored in the tree and not
            ' in a returned copy.
            currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item(globalCommandsListviewCurrentlySelected_(1)).SubListviewItems.CurrentlySelectedItem = globalCommandsListviewCurrentlySelected_(2)
            globalCurrentMyListviewItemsBranch_ = currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item(globalCommandsListviewCurrentlySelected_(1)).SubListviewItems

            ProcessCommandsListviews(2)
        End If
    End Sub
    ''' <summary>
    ''' Needs slots 1 and 2 from the first two listviews. If the tree was changed after those rows
    ''' were picked, the path can reach a different sub-list or throw.
    ''' </summary>
    Private Sub CommandsListView3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CommandsListView3.SelectedIndexChanged
        If CommandsListView3.SelectedItems.Count > 0 Then
            globalCommandsListviewCurrentlySelected_(3) = CommandsListView3.SelectedItems(0).Index
            currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item(globalCommandsListviewCurrentlySelected_(1)).SubListviewItems.Item(globalCommandsListviewCurrentlySelected_(2)).SubListviewItems.CurrentlySelectedItem = globalCommandsListviewCurrentlySelected_(3)
            globalCurrentMyListviewItemsBranch_ = currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item(globalCommandsListviewCurrentlySelected_(1)).SubListviewItems.Item(globalCommandsListviewCurrentlySelected_(2)).SubListviewItems

            ProcessCommandsListviews(3)
        End If
    End Sub
    ''' <summary>
    ''' This is the deepest listview with a handler here. It fills slot 4 and sets the selection on
    ''' the level-4 branch, reached through slots 1 to 3, before calling
    ''' ProcessCommandsListviews(4).
    ''' </summary>
    Private Sub CommandsListView4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CommandsListView4.SelectedIndexChanged
        If CommandsListView4.SelectedItems.Count > 0 Then
            globalCommandsListviewCurrentlySelected_(4) = CommandsListView4.SelectedItems(0).Index
            currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item(globalCommandsListviewCurrentlySelected_(1)).SubListviewItems.Item(globalCommandsListviewCurrentlySelected_(2)).SubListviewItems.Item(globalCommandsListviewCurrentlySelected_(3)).SubListviewItems.CurrentlySelectedItem = globalCommandsListviewCurrentlySelected_(4)
            globalCurrentMyListviewItemsBranch_ = currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item(globalCommandsListviewCurrentlySelected_(1)).SubListviewItems.Item(globalCommandsListviewCurrentlySelected_(2)).SubListviewItems.Item(globalCommandsListviewCurrentlySelected_(3)).SubListviewItems

            ProcessCommandsListviews(4)
        End If
    End Sub

#End Region

End Class
