' Fills the keyword tables in Con for one of five values of SqlType, 0 to 4, and leaves them
' unchanged for any other value. Each case sets the same six arrays: ANDFlg, Tokusyu03, Ato with
' AtoSpace, and Mae with MaeSpace. Ato and Mae hold SQL keywords or punctuation strings. AtoSpace
' and MaeSpace hold one integer per entry, matched to Ato and Mae by index. Each ReDim throws away
' the earlier contents, so the last call to Init decides what every later reader of Con sees. The
' cases differ only in a few entries, so changes usually have to be repeated in several branches.
Partial Public Class XML
    '初期化
    Public Sub Init(ByVal SqlType As Integer)
        ' Only the values 0, 1, 2, 3 and 4 are handled, and there is no Case Else. Any other
        ' SqlType returns without touching Con, so the arrays keep whatever an earlier Init call
        ' left, or stay unallocated if Init was never called with a handled value.
        Select Case SqlType
            ' Case 0 is the only branch with three Tokusyu03 entries. It is the only one without
            ' "VALUES" in Ato and without "OR " and "AND " in Mae, and it uses 8 instead of 7 as
            ' the paired number for " ELSE " and " THEN ".
            Case 0
                'AND
                ReDim Con.ANDFlg(1)
                ' Case 0 is the only branch where ANDFlg(0) is 1 and ANDFlg(1) is 0. Cases 1 to 4
                ' do the opposite: ANDFlg(0) is 0 and ANDFlg(1) is the SqlType value itself, so
                ' case 3 gives (0, 3).
                Con.ANDFlg(0) = 1
                Con.ANDFlg(1) = 0

                '特殊制御文字
                ReDim Con.Tokusyu03(2)
                ' ReDim Tokusyu03(2) gives indices 0 to 2, so this branch holds three strings. The
                ' trailing space in "CREATE TABLE " is part of the stored text, so it is not the
                ' same string as "CREATE TABLE".
                Con.Tokusyu03(0) = "INTO"
                Con.Tokusyu03(1) = "VALUES"
                Con.Tokusyu03(2) = "CREATE TABLE "

                '後スペース
                ReDim Con.Ato(35)
                ' Spaces inside these strings are stored as part of the text, so " ELSE " with its
                ' spaces is a different entry from the bare "ELSE" in Mae. ReDim Ato(35) makes 36
                ' slots, and indices 0 to 35 are all filled below.
                Con.Ato(0) = "UNION ALL "
                Con.Ato(1) = " ELSE "
                Con.Ato(2) = " THEN "
                Con.Ato(3) = ";"

                ' "INTO" is set in Ato, Mae and Tokusyu03 in every handled case, so a change to
                ' how it is handled has to be made in all three arrays of each branch.
                Con.Ato(4) = "INTO"
                Con.Ato(5) = "("
                Con.Ato(6) = ","
                Con.Ato(7) = "SELECT"
                Con.Ato(8) = "UPDATE"
                Con.Ato(9) = "FROM"
                Con.Ato(10) = "WHERE"
                Con.Ato(11) = "ORDER BY"
                Con.Ato(12) = " SET "
                Con.Ato(13) = "AND "
                Con.Ato(14) = "OR "
                Con.Ato(15) = "UNION "
                Con.Ato(16) = "GROUP BY"
                Con.Ato(17) = "HAVING"
                Con.Ato(18) = "CROSS JOIN"
                Con.Ato(19) = "NATURAL JOIN"
                Con.Ato(20) = "INNER JOIN"
                Con.Ato(21) = "LEFT JOIN"
                Con.Ato(22) = "LEFT OUTER JOIN"
                Con.Ato(23) = "RIGHT JOIN"
                Con.Ato(24) = "RIGHT OUTER JOIN"
                Con.Ato(25) = "FULL JOIN"
                Con.Ato(26) = "FULL OUTER JOIN"
                Con.Ato(27) = " ON"
                Con.Ato(28) = " JOIN "
                Con.Ato(29) = "INTERSECT "
                Con.Ato(30) = "MINUS "
                Con.Ato(31) = "WITH"
                Con.Ato(32) = "EXCEPT "
                Con.Ato(33) = "MERGE "
                Con.Ato(34) = "USING "
                Con.Ato(35) = "CONNECT BY PRIOR"

                ' AtoSpace is sized to the same upper bound as Ato (35), so every keyword has
                ' exactly one number at the same index. For example, Ato(11) "ORDER BY" pairs with
                ' AtoSpace(11) = 3.
                ReDim Con.AtoSpace(35)

                Con.AtoSpace(0) = 0
                ' The numbers for " ELSE " and " THEN " are 8 in this branch, while cases 1 to 4
                ' use 7 at the same indices for the same strings.
                Con.AtoSpace(1) = 8
                Con.AtoSpace(2) = 8
                Con.AtoSpace(3) = 0

                Con.AtoSpace(4) = 4
                Con.AtoSpace(5) = 4
                Con.AtoSpace(6) = 4
                Con.AtoSpace(7) = 4
                Con.AtoSpace(8) = 4
                Con.AtoSpace(9) = 4
                Con.AtoSpace(10) = 4
                ' In every branch, 3 is assigned only to "ORDER BY", "GROUP BY" and the multi-word
                ' JOIN entries from CROSS JOIN through FULL OUTER JOIN. "HAVING" gets 4, and the
                ' set operators such as "UNION " get 0.
                Con.AtoSpace(11) = 3
                Con.AtoSpace(12) = 4
                Con.AtoSpace(13) = 4
                Con.AtoSpace(14) = 4
                ' "UNION ALL " at index 0 and "UNION " here both get 0. Because "UNION ALL " sits
                ' at the lower index, any scan that walks from index 0 and stops at the first
                ' match would reach it before "UNION ".
                Con.AtoSpace(15) = 0
                Con.AtoSpace(16) = 3
                Con.AtoSpace(17) = 4
                Con.AtoSpace(18) = 3
                Con.AtoSpace(19) = 3
                Con.AtoSpace(20) = 3
                Con.AtoSpace(21) = 3
                Con.AtoSpace(22) = 3
                Con.AtoSpace(23) = 3
                Con.AtoSpace(24) = 3
                Con.AtoSpace(25) = 3
                Con.AtoSpace(26) = 3
                Con.AtoSpace(27) = 4
                Con.AtoSpace(28) = 4
                Con.AtoSpace(29) = 0
                Con.AtoSpace(30) = 0
                Con.AtoSpace(31) = 4
                Con.AtoSpace(32) = 0
                Con.AtoSpace(33) = 4
                Con.AtoSpace(34) = 4
                Con.AtoSpace(35) = 4

                '前スペース
                ReDim Con.Mae(30)
                ' This Mae list has 31 entries, 0 to 30. It has no "OR " or "AND " entries, which
                ' cases 1 to 4 insert at indices 1 and 2 and which push every later entry two
                ' places higher.
                Con.Mae(0) = "HAVING"
                Con.Mae(1) = "UNION"
                Con.Mae(2) = " END "
                Con.Mae(3) = "ELSE"

                Con.Mae(4) = " SET "
                Con.Mae(5) = "WHEN"
                Con.Mae(6) = "VALUES"
                Con.Mae(7) = "INTO"
                Con.Mae(8) = "GROUP BY"
                Con.Mae(9) = "ORDER BY"
                Con.Mae(10) = ")"
                Con.Mae(11) = "FROM"
                Con.Mae(12) = "WHERE"
                Con.Mae(13) = "INNER JOIN"
                Con.Mae(14) = "LEFT JOIN"
                Con.Mae(15) = "LEFT OUTER JOIN"
                Con.Mae(16) = "RIGHT JOIN"
                Con.Mae(17) = "RIGHT OUTER JOIN"
                Con.Mae(18) = "FULL JOIN"
                Con.Mae(19) = "FULL OUTER JOIN"
                Con.Mae(20) = " JOIN "
                Con.Mae(21) = "CROSS JOIN"
                Con.Mae(22) = "NATURAL JOIN"
                Con.Mae(23) = "WITH"
                Con.Mae(24) = " END,"
                Con.Mae(25) = "INTERSECT"
                Con.Mae(26) = "MINUS"
                Con.Mae(27) = "EXCEPT"
                Con.Mae(28) = "USING"
                Con.Mae(29) = "START"
                Con.Mae(30) = "CONNECT BY PRIOR"

                ' MaeSpace uses the same upper bound as Mae (30), so Mae(i) and MaeSpace(i)
                ' describe the same keyword. For example, Mae(13) "INNER JOIN" pairs with
                ' MaeSpace(13) = 4.
                ReDim Con.MaeSpace(30)

                ' In this table, 4 is given only to " END ", "ELSE", "WHEN", " END," and the JOIN
                ' entries. Every other Mae entry, including ")" and "FROM", gets 0.
                Con.MaeSpace(0) = 0
                Con.MaeSpace(1) = 0
                Con.MaeSpace(2) = 4
                Con.MaeSpace(3) = 4

                Con.MaeSpace(4) = 0
                Con.MaeSpace(5) = 4
                Con.MaeSpace(6) = 0
                Con.MaeSpace(7) = 0
                Con.MaeSpace(8) = 0
                Con.MaeSpace(9) = 0
                Con.MaeSpace(10) = 0
                Con.MaeSpace(11) = 0
                Con.MaeSpace(12) = 0
                Con.MaeSpace(13) = 4
                Con.MaeSpace(14) = 4
                Con.MaeSpace(15) = 4
                Con.MaeSpace(16) = 4
                Con.MaeSpace(17) = 4
                Con.MaeSpace(18) = 4
                Con.MaeSpace(19) = 4
                Con.MaeSpace(20) = 4
                Con.MaeSpace(21) = 4
                Con.MaeSpace(22) = 4
                Con.MaeSpace(23) = 0
                Con.MaeSpace(24) = 4
                Con.MaeSpace(25) = 0
                Con.MaeSpace(26) = 0
                Con.MaeSpace(27) = 0
                Con.MaeSpace(28) = 0
                Con.MaeSpace(29) = 0
                Con.MaeSpace(30) = 0
            ' Case 1 shares Tokusyu03, Ato, AtoSpace and Mae with cases 2. Cases 1 and 2 differ
            ' only in ANDFlg(1) and in the MaeSpace values for "OR " and "AND ".
            Case 1
                'AND
                ReDim Con.ANDFlg(1)
                ' ANDFlg(1) carries the SqlType value, here 1, and ANDFlg(0) is 0. This is the
                ' reverse of case 0.
                Con.ANDFlg(0) = 0
                Con.ANDFlg(1) = 1

                '特殊制御文字
                ReDim Con.Tokusyu03(0)
                ' ReDim Tokusyu03(0) leaves a single slot, so "VALUES" and "CREATE TABLE " from
                ' case 0 are absent in this branch.
                Con.Tokusyu03(0) = "INTO"

                '後スペース
                ReDim Con.Ato(36)
                ' Ato has 37 entries here, 0 to 36, one more than case 0 because "VALUES" is added
                ' at index 29. Every later entry moves up one: "INTERSECT " goes from index 29 in
                ' case 0 to index 30 here.
                Con.Ato(0) = "UNION ALL "
                Con.Ato(1) = " ELSE "
                Con.Ato(2) = " THEN "
                Con.Ato(3) = ";"

                Con.Ato(4) = "INTO"
                Con.Ato(5) = "("
                Con.Ato(6) = ","
                Con.Ato(7) = "SELECT"
                Con.Ato(8) = "UPDATE"
                Con.Ato(9) = "FROM"
                Con.Ato(10) = "WHERE"
                Con.Ato(11) = "ORDER BY"
                Con.Ato(12) = " SET "
                Con.Ato(13) = "AND "
                Con.Ato(14) = "OR "
                Con.Ato(15) = "UNION "
                Con.Ato(16) = "GROUP BY"
                Con.Ato(17) = "HAVING"
                Con.Ato(18) = "CROSS JOIN"
                Con.Ato(19) = "NATURAL JOIN"
                Con.Ato(20) = "INNER JOIN"
                Con.Ato(21) = "LEFT JOIN"
                Con.Ato(22) = "LEFT OUTER JOIN"
                Con.Ato(23) = "RIGHT JOIN"
                Con.Ato(24) = "RIGHT OUTER JOIN"
                Con.Ato(25) = "FULL JOIN"
                Con.Ato(26) = "FULL OUTER JOIN"
                Con.Ato(27) = " ON"
                Con.Ato(28) = " JOIN "
                ' "VALUES" moves into Ato in this branch. In case 0 it is held in Tokusyu03
                ' instead. It appears in Mae in both branches.
                Con.Ato(29) = "VALUES"
                Con.Ato(30) = "INTERSECT "
                Con.Ato(31) = "MINUS "
                Con.Ato(32) = "WITH"
                Con.Ato(33) = "EXCEPT "
                Con.Ato(34) = "MERGE "
                Con.Ato(35) = "USING "
                Con.Ato(36) = "CONNECT BY PRIOR"

                ' The upper bound 36 matches ReDim Ato(36), keeping the two arrays the same length
                ' so they pair index by index.
                ReDim Con.AtoSpace(36)

                Con.AtoSpace(0) = 0
                ' This is 7 here, against 8 in case 0. All other keywords keep the same number
                ' they have in case 0, once the index shift from the inserted "VALUES" is allowed
                ' for.
                Con.AtoSpace(1) = 7
                Con.AtoSpace(2) = 7
                Con.AtoSpace(3) = 0

                Con.AtoSpace(4) = 4
                Con.AtoSpace(5) = 4
                Con.AtoSpace(6) = 4
                Con.AtoSpace(7) = 4
                Con.AtoSpace(8) = 4
                Con.AtoSpace(9) = 4
                Con.AtoSpace(10) = 4
                Con.AtoSpace(11) = 3
                Con.AtoSpace(12) = 4
                Con.AtoSpace(13) = 4
                Con.AtoSpace(14) = 4
                Con.AtoSpace(15) = 0
                Con.AtoSpace(16) = 3
                Con.AtoSpace(17) = 4
                Con.AtoSpace(18) = 3
                Con.AtoSpace(19) = 3
                Con.AtoSpace(20) = 3
                Con.AtoSpace(21) = 3
                Con.AtoSpace(22) = 3
                Con.AtoSpace(23) = 3
                Con.AtoSpace(24) = 3
                Con.AtoSpace(25) = 3
                Con.AtoSpace(26) = 3
                Con.AtoSpace(27) = 4
                Con.AtoSpace(28) = 4
                ' "VALUES" at index 29 gets 0. The entries after it keep their case 0 numbers one
                ' index higher: "WITH" is 4 at index 31 in case 0 and 4 at index 32 here.
                Con.AtoSpace(29) = 0
                Con.AtoSpace(30) = 0
                Con.AtoSpace(31) = 0
                Con.AtoSpace(32) = 4
                Con.AtoSpace(33) = 0
                Con.AtoSpace(34) = 4
                Con.AtoSpace(35) = 4
                Con.AtoSpace(36) = 4

                '前スペース
                ReDim Con.Mae(32)
                ' Mae grows to 33 entries because "OR " and "AND " are inserted at indices 1 and
                ' 2. As a result "UNION" moves from index 1 in case 0 to index 3 here, " END "
                ' from 2 to 4, and so on to the end of the list.
                Con.Mae(0) = "HAVING"
                Con.Mae(1) = "OR "
                Con.Mae(2) = "AND "
                Con.Mae(3) = "UNION"
                Con.Mae(4) = " END "
                Con.Mae(5) = "ELSE"

                ' The JOIN entries are in a slightly different order than in case 0: " JOIN "
                ' comes after "NATURAL JOIN" at index 24, while case 0 puts it before "CROSS
                ' JOIN". All of them get 4 in both branches, so the paired values match per
                ' keyword.
                Con.Mae(6) = " SET "
                Con.Mae(7) = "WHEN"
                Con.Mae(8) = "VALUES"
                Con.Mae(9) = "INTO"
                Con.Mae(10) = "GROUP BY"
                Con.Mae(11) = "ORDER BY"
                Con.Mae(12) = ")"
                Con.Mae(13) = "FROM"
                Con.Mae(14) = "WHERE"
                Con.Mae(15) = "INNER JOIN"
                Con.Mae(16) = "LEFT JOIN"
                Con.Mae(17) = "LEFT OUTER JOIN"
                Con.Mae(18) = "RIGHT JOIN"
                Con.Mae(19) = "RIGHT OUTER JOIN"
                Con.Mae(20) = "FULL JOIN"
                Con.Mae(21) = "FULL OUTER JOIN"
                Con.Mae(22) = "CROSS JOIN"
                Con.Mae(23) = "NATURAL JOIN"
                Con.Mae(24) = " JOIN "
                Con.Mae(25) = "WITH"
                Con.Mae(26) = " END,"
                Con.Mae(27) = "INTERSECT"
                Con.Mae(28) = "MINUS"
                Con.Mae(29) = "EXCEPT"
                Con.Mae(30) = "USING"
                Con.Mae(31) = "START"
                Con.Mae(32) = "CONNECT BY PRIOR"

                ReDim Con.MaeSpace(32)

                ' In case 1 the new "OR " and "AND " entries at indices 1 and 2 get 0. Cases 2 and
                ' 3 give them 4, and case 4 gives them 0 again.
                Con.MaeSpace(0) = 0
                Con.MaeSpace(1) = 0
                Con.MaeSpace(2) = 0
                Con.MaeSpace(3) = 0
                Con.MaeSpace(4) = 4
                Con.MaeSpace(5) = 4
                Con.MaeSpace(6) = 0
                Con.MaeSpace(7) = 4
                Con.MaeSpace(8) = 0
                Con.MaeSpace(9) = 0
                Con.MaeSpace(10) = 0
                Con.MaeSpace(11) = 0
                Con.MaeSpace(12) = 0
                Con.MaeSpace(13) = 0
                Con.MaeSpace(14) = 0
                Con.MaeSpace(15) = 4
                Con.MaeSpace(16) = 4
                Con.MaeSpace(17) = 4
                Con.MaeSpace(18) = 4
                Con.MaeSpace(19) = 4
                Con.MaeSpace(20) = 4
                Con.MaeSpace(21) = 4
                Con.MaeSpace(22) = 4
                Con.MaeSpace(23) = 4
                Con.MaeSpace(24) = 4
                Con.MaeSpace(25) = 0
                Con.MaeSpace(26) = 4
                Con.MaeSpace(27) = 0
                Con.MaeSpace(28) = 0
                Con.MaeSpace(29) = 0
                Con.MaeSpace(30) = 0
                Con.MaeSpace(31) = 0
                Con.MaeSpace(32) = 0
            ' Case 2 assigns the same Tokusyu03, Ato, AtoSpace and Mae contents as case 1. The
            ' only differences are ANDFlg(1) = 2 and MaeSpace(1) and MaeSpace(2) = 4.
            Case 2
                'AND
                ReDim Con.ANDFlg(1)
                Con.ANDFlg(0) = 0
                ' ANDFlg(1) again carries the SqlType value, here 2.
                Con.ANDFlg(1) = 2

                '特殊制御文字
                ReDim Con.Tokusyu03(0)
                Con.Tokusyu03(0) = "INTO"

                '後スペース
                ReDim Con.Ato(36)
                ' This Ato table, including its 37-entry size and the "VALUES" at index 29, is the
                ' same as in case 1, so an edit to one usually has to be repeated in the other.
                Con.Ato(0) = "UNION ALL "
                Con.Ato(1) = " ELSE "
                Con.Ato(2) = " THEN "
                Con.Ato(3) = ";"

                Con.Ato(4) = "INTO"
                Con.Ato(5) = "("
                Con.Ato(6) = ","
                Con.Ato(7) = "SELECT"
                Con.Ato(8) = "UPDATE"
                Con.Ato(9) = "FROM"
                Con.Ato(10) = "WHERE"
                Con.Ato(11) = "ORDER BY"
                Con.Ato(12) = " SET "
                Con.Ato(13) = "AND "
                Con.Ato(14) = "OR "
                Con.Ato(15) = "UNION "
                Con.Ato(16) = "GROUP BY"
                Con.Ato(17) = "HAVING"
                Con.Ato(18) = "CROSS JOIN"
                Con.Ato(19) = "NATURAL JOIN"
                Con.Ato(20) = "INNER JOIN"
                Con.Ato(21) = "LEFT JOIN"
                Con.Ato(22) = "LEFT OUTER JOIN"
                Con.Ato(23) = "RIGHT JOIN"
                Con.Ato(24) = "RIGHT OUTER JOIN"
                Con.Ato(25) = "FULL JOIN"
                Con.Ato(26) = "FULL OUTER JOIN"
                Con.Ato(27) = " ON"
                Con.Ato(28) = " JOIN "
                Con.Ato(29) = "VALUES"
                Con.Ato(30) = "INTERSECT "
                Con.Ato(31) = "MINUS "
                Con.Ato(32) = "WITH"
                Con.Ato(33) = "EXCEPT "
                Con.Ato(34) = "MERGE "
                Con.Ato(35) = "USING "
                Con.Ato(36) = "CONNECT BY PRIOR"

                ReDim Con.AtoSpace(36)

                Con.AtoSpace(0) = 0
                ' " ELSE " and " THEN " get 7, the same as case 1.
                Con.AtoSpace(1) = 7
                Con.AtoSpace(2) = 7
                Con.AtoSpace(3) = 0

                Con.AtoSpace(4) = 4
                Con.AtoSpace(5) = 4
                Con.AtoSpace(6) = 4
                Con.AtoSpace(7) = 4
                Con.AtoSpace(8) = 4
                Con.AtoSpace(9) = 4
                Con.AtoSpace(10) = 4
                Con.AtoSpace(11) = 3
                Con.AtoSpace(12) = 4
                Con.AtoSpace(13) = 4
                Con.AtoSpace(14) = 4
                Con.AtoSpace(15) = 0
                Con.AtoSpace(16) = 3
                Con.AtoSpace(17) = 4
                Con.AtoSpace(18) = 3
                Con.AtoSpace(19) = 3
                Con.AtoSpace(20) = 3
                Con.AtoSpace(21) = 3
                Con.AtoSpace(22) = 3
                Con.AtoSpace(23) = 3
                Con.AtoSpace(24) = 3
                Con.AtoSpace(25) = 3
                Con.AtoSpace(26) = 3
                Con.AtoSpace(27) = 4
                Con.AtoSpace(28) = 4
                Con.AtoSpace(29) = 0
                Con.AtoSpace(30) = 0
                Con.AtoSpace(31) = 0
                Con.AtoSpace(32) = 4
                Con.AtoSpace(33) = 0
                Con.AtoSpace(34) = 4
                Con.AtoSpace(35) = 4
                Con.AtoSpace(36) = 4

                ' Like case 1, Mae is sized to 32, with "OR " and "AND " at indices 1 and 2 ahead
                ' of "UNION".
                ReDim Con.Mae(32)

                Con.Mae(0) = "HAVING"
                Con.Mae(1) = "OR "
                Con.Mae(2) = "AND "
                Con.Mae(3) = "UNION"
                Con.Mae(4) = " END "
                Con.Mae(5) = "ELSE"

                Con.Mae(6) = " SET "
                Con.Mae(7) = "WHEN"
                Con.Mae(8) = "VALUES"
                Con.Mae(9) = "INTO"
                Con.Mae(10) = "GROUP BY"
                Con.Mae(11) = "ORDER BY"
                Con.Mae(12) = ")"
                Con.Mae(13) = "FROM"
                Con.Mae(14) = "WHERE"
                Con.Mae(15) = "INNER JOIN"
                Con.Mae(16) = "LEFT JOIN"
                Con.Mae(17) = "LEFT OUTER JOIN"
                Con.Mae(18) = "RIGHT JOIN"
                Con.Mae(19) = "RIGHT OUTER JOIN"
                Con.Mae(20) = "FULL JOIN"
                Con.Mae(21) = "FULL OUTER JOIN"
                Con.Mae(22) = "CROSS JOIN"
                Con.Mae(23) = "NATURAL JOIN"
                Con.Mae(24) = " JOIN "
                Con.Mae(25) = "WITH"
                Con.Mae(26) = " END,"
                Con.Mae(27) = "INTERSECT"
                Con.Mae(28) = "MINUS"
                Con.Mae(29) = "EXCEPT"
                Con.Mae(30) = "USING"
                Con.Mae(31) = "START"
                Con.Mae(32) = "CONNECT BY PRIOR"

                ReDim Con.MaeSpace(32)

                Con.MaeSpace(0) = 0
                ' "OR " and "AND " get 4 here, unlike the 0 in case 1. This and ANDFlg(1) are the
                ' only ways case 2 differs from case 1.
                Con.MaeSpace(1) = 4
                Con.MaeSpace(2) = 4
                Con.MaeSpace(3) = 0
                Con.MaeSpace(4) = 4
                Con.MaeSpace(5) = 4
                Con.MaeSpace(6) = 0
                Con.MaeSpace(7) = 4
                Con.MaeSpace(8) = 0
                Con.MaeSpace(9) = 0
                Con.MaeSpace(10) = 0
                Con.MaeSpace(11) = 0
                Con.MaeSpace(12) = 0
                Con.MaeSpace(13) = 0
                Con.MaeSpace(14) = 0
                Con.MaeSpace(15) = 4
                Con.MaeSpace(16) = 4
                Con.MaeSpace(17) = 4
                Con.MaeSpace(18) = 4
                Con.MaeSpace(19) = 4
                Con.MaeSpace(20) = 4
                Con.MaeSpace(21) = 4
                Con.MaeSpace(22) = 4
                Con.MaeSpace(23) = 4
                Con.MaeSpace(24) = 4
                Con.MaeSpace(25) = 0
                Con.MaeSpace(26) = 4
                Con.MaeSpace(27) = 0
                Con.MaeSpace(28) = 0
                Con.MaeSpace(29) = 0
                Con.MaeSpace(30) = 0
                Con.MaeSpace(31) = 0
                Con.MaeSpace(32) = 0
            ' Case 3 removes "AND " and "OR " from Ato but keeps them in Mae. Ato therefore
            ' shrinks to 35 entries, 0 to 34, and every entry from "UNION " onward moves two
            ' indices lower than in case 1.
            Case 3
                'AND
                ReDim Con.ANDFlg(1)
                Con.ANDFlg(0) = 0
                ' ANDFlg(1) is set to the SqlType value, 3.
                Con.ANDFlg(1) = 3

                '特殊制御文字
                ReDim Con.Tokusyu03(0)
                Con.Tokusyu03(0) = "INTO"

                '後スペース
                ReDim Con.Ato(34)
                ' Indices 0 to 12 match cases 1 and 2 exactly. From index 13 on, each keyword sits
                ' two places lower, because "AND " and "OR " are not in this list.
                Con.Ato(0) = "UNION ALL "
                Con.Ato(1) = " ELSE "
                Con.Ato(2) = " THEN "
                Con.Ato(3) = ";"

                Con.Ato(4) = "INTO"
                Con.Ato(5) = "("
                Con.Ato(6) = ","
                Con.Ato(7) = "SELECT"
                Con.Ato(8) = "UPDATE"
                Con.Ato(9) = "FROM"
                Con.Ato(10) = "WHERE"
                Con.Ato(11) = "ORDER BY"
                Con.Ato(12) = " SET "
                ' "UNION " is at index 13 here, against 15 in cases 0 to 2. Its paired number, 0,
                ' moves with it to AtoSpace(13).
                Con.Ato(13) = "UNION "
                Con.Ato(14) = "GROUP BY"
                Con.Ato(15) = "HAVING"
                Con.Ato(16) = "CROSS JOIN"
                Con.Ato(17) = "NATURAL JOIN"
                Con.Ato(18) = "INNER JOIN"
                Con.Ato(19) = "LEFT JOIN"
                Con.Ato(20) = "LEFT OUTER JOIN"
                Con.Ato(21) = "RIGHT JOIN"
                Con.Ato(22) = "RIGHT OUTER JOIN"
                Con.Ato(23) = "FULL JOIN"
                Con.Ato(24) = "FULL OUTER JOIN"
                Con.Ato(25) = " ON"
                Con.Ato(26) = " JOIN "
                Con.Ato(27) = "VALUES"
                Con.Ato(28) = "INTERSECT "
                Con.Ato(29) = "MINUS "
                Con.Ato(30) = "WITH"
                Con.Ato(31) = "EXCEPT "
                Con.Ato(32) = "MERGE "
                Con.Ato(33) = "USING "
                Con.Ato(34) = "CONNECT BY PRIOR"

                ' The upper bound 34 matches ReDim Ato(34), so each of the 35 keywords has one
                ' paired number.
                ReDim Con.AtoSpace(34)

                Con.AtoSpace(0) = 0
                Con.AtoSpace(1) = 7
                Con.AtoSpace(2) = 7
                Con.AtoSpace(3) = 0

                Con.AtoSpace(4) = 4
                Con.AtoSpace(5) = 4
                Con.AtoSpace(6) = 4
                Con.AtoSpace(7) = 4
                Con.AtoSpace(8) = 4
                Con.AtoSpace(9) = 4
                Con.AtoSpace(10) = 4
                Con.AtoSpace(11) = 3
                Con.AtoSpace(12) = 4
                ' Example of the shift: "GROUP BY" is Ato(16) in case 1 with AtoSpace(16) = 3, and
                ' here it is Ato(14) with AtoSpace(14) = 3. The number follows the keyword, not
                ' the index.
                Con.AtoSpace(13) = 0
                Con.AtoSpace(14) = 3
                Con.AtoSpace(15) = 4
                Con.AtoSpace(16) = 3
                Con.AtoSpace(17) = 3
                Con.AtoSpace(18) = 3
                Con.AtoSpace(19) = 3
                Con.AtoSpace(20) = 3
                Con.AtoSpace(21) = 3
                Con.AtoSpace(22) = 3
                Con.AtoSpace(23) = 3
                Con.AtoSpace(24) = 3
                Con.AtoSpace(25) = 4
                Con.AtoSpace(26) = 4
                Con.AtoSpace(27) = 0
                Con.AtoSpace(28) = 0
                Con.AtoSpace(29) = 0
                Con.AtoSpace(30) = 4
                Con.AtoSpace(31) = 0
                Con.AtoSpace(32) = 4
                Con.AtoSpace(33) = 4
                Con.AtoSpace(34) = 4

                ' Mae still holds "OR " and "AND " at indices 1 and 2 in this branch, even though
                ' Ato no longer lists them.
                ReDim Con.Mae(32)

                Con.Mae(0) = "HAVING"
                Con.Mae(1) = "OR "
                Con.Mae(2) = "AND "
                Con.Mae(3) = "UNION"
                Con.Mae(4) = " END "
                Con.Mae(5) = "ELSE"

                Con.Mae(6) = " SET "
                Con.Mae(7) = "WHEN"
                Con.Mae(8) = "VALUES"
                Con.Mae(9) = "INTO"
                Con.Mae(10) = "GROUP BY"
                Con.Mae(11) = "ORDER BY"
                Con.Mae(12) = ")"
                Con.Mae(13) = "FROM"
                Con.Mae(14) = "WHERE"
                Con.Mae(15) = "INNER JOIN"
                Con.Mae(16) = "LEFT JOIN"
                Con.Mae(17) = "LEFT OUTER JOIN"
                Con.Mae(18) = "RIGHT JOIN"
                Con.Mae(19) = "RIGHT OUTER JOIN"
                Con.Mae(20) = "FULL JOIN"
                Con.Mae(21) = "FULL OUTER JOIN"
                Con.Mae(22) = "CROSS JOIN"
                Con.Mae(23) = "NATURAL JOIN"
                Con.Mae(24) = " JOIN "
                Con.Mae(25) = "WITH"
                Con.Mae(26) = " END,"
                Con.Mae(27) = "INTERSECT"
                Con.Mae(28) = "MINUS"
                Con.Mae(29) = "EXCEPT"
                Con.Mae(30) = "USING"
                Con.Mae(31) = "START"
                Con.Mae(32) = "CONNECT BY PRIOR"

                ReDim Con.MaeSpace(32)

                Con.MaeSpace(0) = 0
                ' "OR " and "AND " get 4, as in case 2.
                Con.MaeSpace(1) = 4
                Con.MaeSpace(2) = 4
                Con.MaeSpace(3) = 0
                Con.MaeSpace(4) = 4
                Con.MaeSpace(5) = 4
                Con.MaeSpace(6) = 0
                Con.MaeSpace(7) = 4
                Con.MaeSpace(8) = 0
                Con.MaeSpace(9) = 0
                Con.MaeSpace(10) = 0
                Con.MaeSpace(11) = 0
                Con.MaeSpace(12) = 0
                Con.MaeSpace(13) = 0
                Con.MaeSpace(14) = 0
                Con.MaeSpace(15) = 4
                Con.MaeSpace(16) = 4
                Con.MaeSpace(17) = 4
                Con.MaeSpace(18) = 4
                Con.MaeSpace(19) = 4
                Con.MaeSpace(20) = 4
                Con.MaeSpace(21) = 4
                Con.MaeSpace(22) = 4
                Con.MaeSpace(23) = 4
                Con.MaeSpace(24) = 4
                Con.MaeSpace(25) = 0
                Con.MaeSpace(26) = 4
                Con.MaeSpace(27) = 0
                Con.MaeSpace(28) = 0
                Con.MaeSpace(29) = 0
                Con.MaeSpace(30) = 0
                Con.MaeSpace(31) = 0
                Con.MaeSpace(32) = 0
            ' Case 4 assigns the same Tokusyu03, Ato, AtoSpace values and Mae as case 3. It
            ' differs in ANDFlg(1) = 4, in MaeSpace(1) and MaeSpace(2) being 0 instead of 4, and
            ' in the upper bound given to ReDim AtoSpace.
            Case 4
                'AND
                ReDim Con.ANDFlg(1)
                Con.ANDFlg(0) = 0
                ' ANDFlg(1) takes the SqlType value, 4, continuing the pattern where cases 1 to 4
                ' store their own number here.
                Con.ANDFlg(1) = 4

                '特殊制御文字
                ReDim Con.Tokusyu03(0)
                Con.Tokusyu03(0) = "INTO"

                '後スペース
                ReDim Con.Ato(34)
                ' The 35 Ato entries and their order match case 3, with "AND " and "OR " left out.
                Con.Ato(0) = "UNION ALL "
                Con.Ato(1) = " ELSE "
                Con.Ato(2) = " THEN "
                Con.Ato(3) = ";"

                Con.Ato(4) = "INTO"
                Con.Ato(5) = "("
                Con.Ato(6) = ","
                Con.Ato(7) = "SELECT"
                Con.Ato(8) = "UPDATE"
                Con.Ato(9) = "FROM"
                Con.Ato(10) = "WHERE"
                Con.Ato(11) = "ORDER BY"
                Con.Ato(12) = " SET "
                Con.Ato(13) = "UNION "
                Con.Ato(14) = "GROUP BY"
                Con.Ato(15) = "HAVING"
                Con.Ato(16) = "CROSS JOIN"
                Con.Ato(17) = "NATURAL JOIN"
                Con.Ato(18) = "INNER JOIN"
                Con.Ato(19) = "LEFT JOIN"
                Con.Ato(20) = "LEFT OUTER JOIN"
                Con.Ato(21) = "RIGHT JOIN"
                Con.Ato(22) = "RIGHT OUTER JOIN"
                Con.Ato(23) = "FULL JOIN"
                Con.Ato(24) = "FULL OUTER JOIN"
                Con.Ato(25) = " ON"
                Con.Ato(26) = " JOIN "
                Con.Ato(27) = "VALUES"
                Con.Ato(28) = "INTERSECT "
                Con.Ato(29) = "MINUS "
                Con.Ato(30) = "WITH"
                Con.Ato(31) = "EXCEPT "
                Con.Ato(32) = "MERGE "
                Con.Ato(33) = "USING "
                Con.Ato(34) = "CONNECT BY PRIOR"

                ReDim Con.AtoSpace(35)

                ' Indices 0 to 34 receive exactly the values assigned in case 3, so each keyword
                ' here gets the same number it gets there.
                Con.AtoSpace(0) = 0
                Con.AtoSpace(1) = 7
                Con.AtoSpace(2) = 7
                Con.AtoSpace(3) = 0

                Con.AtoSpace(4) = 4
                Con.AtoSpace(5) = 4
                Con.AtoSpace(6) = 4
                Con.AtoSpace(7) = 4
                Con.AtoSpace(8) = 4
                Con.AtoSpace(9) = 4
                Con.AtoSpace(10) = 4
                Con.AtoSpace(11) = 3
                Con.AtoSpace(12) = 4
                Con.AtoSpace(13) = 0
                Con.AtoSpace(14) = 3
                Con.AtoSpace(15) = 4
                Con.AtoSpace(16) = 3
                Con.AtoSpace(17) = 3
                Con.AtoSpace(18) = 3
                Con.AtoSpace(19) = 3
                Con.AtoSpace(20) = 3
                Con.AtoSpace(21) = 3
                Con.AtoSpace(22) = 3
                Con.AtoSpace(23) = 3
                Con.AtoSpace(24) = 3
                Con.AtoSpace(25) = 4
                Con.AtoSpace(26) = 4
                Con.AtoSpace(27) = 0
                Con.AtoSpace(28) = 0
                Con.AtoSpace(29) = 0
                Con.AtoSpace(30) = 4
                Con.AtoSpace(31) = 0
                Con.AtoSpace(32) = 4
                Con.AtoSpace(33) = 4
                Con.AtoSpace(34) = 4

                ReDim Con.Mae(32)

                ' The Mae list matches cases 1 to 3 entry for entry, 33 strings from "HAVING" to
                ' "CONNECT BY PRIOR".
                Con.Mae(0) = "HAVING"
                Con.Mae(1) = "OR "
                Con.Mae(2) = "AND "
                Con.Mae(3) = "UNION"
                Con.Mae(4) = " END "
                Con.Mae(5) = "ELSE"

                Con.Mae(6) = " SET "
                Con.Mae(7) = "WHEN"
                Con.Mae(8) = "VALUES"
                Con.Mae(9) = "INTO"
                Con.Mae(10) = "GROUP BY"
                Con.Mae(11) = "ORDER BY"
                Con.Mae(12) = ")"
                Con.Mae(13) = "FROM"
                Con.Mae(14) = "WHERE"
                Con.Mae(15) = "INNER JOIN"
                Con.Mae(16) = "LEFT JOIN"
                Con.Mae(17) = "LEFT OUTER JOIN"
                Con.Mae(18) = "RIGHT JOIN"
                Con.Mae(19) = "RIGHT OUTER JOIN"
                Con.Mae(20) = "FULL JOIN"
                Con.Mae(21) = "FULL OUTER JOIN"
                Con.Mae(22) = "CROSS JOIN"
                Con.Mae(23) = "NATURAL JOIN"
                Con.Mae(24) = " JOIN "
                Con.Mae(25) = "WITH"
                Con.Mae(26) = " END,"
                Con.Mae(27) = "INTERSECT"
                Con.Mae(28) = "MINUS"
                Con.Mae(29) = "EXCEPT"
                Con.Mae(30) = "USING"
                Con.Mae(31) = "START"
                Con.Mae(32) = "CONNECT BY PRIOR"

                ReDim Con.MaeSpace(32)

                Con.MaeSpace(0) = 0
                ' "OR " and "AND " get 0 here, as in case 1, not 4 as in cases 2 and 3.
                Con.MaeSpace(1) = 0
                Con.MaeSpace(2) = 0
                Con.MaeSpace(3) = 0
                Con.MaeSpace(4) = 4
                Con.MaeSpace(5) = 4
                Con.MaeSpace(6) = 0
                Con.MaeSpace(7) = 4
                Con.MaeSpace(8) = 0
                Con.MaeSpace(9) = 0
                Con.MaeSpace(10) = 0
                Con.MaeSpace(11) = 0
                Con.MaeSpace(12) = 0
                Con.MaeSpace(13) = 0
                Con.MaeSpace(14) = 0
                ' The JOIN entries from index 15 to 24 get 4 in every branch from case 1 to case
                ' 4.
                Con.MaeSpace(15) = 4
                Con.MaeSpace(16) = 4
                Con.MaeSpace(17) = 4
                Con.MaeSpace(18) = 4
                Con.MaeSpace(19) = 4
                Con.MaeSpace(20) = 4
                Con.MaeSpace(21) = 4
                Con.MaeSpace(22) = 4
                Con.MaeSpace(23) = 4
                Con.MaeSpace(24) = 4
                Con.MaeSpace(25) = 0
                Con.MaeSpace(26) = 4
                Con.MaeSpace(27) = 0
                Con.MaeSpace(28) = 0
                Con.MaeSpace(29) = 0
                Con.MaeSpace(30) = 0
                Con.MaeSpace(31) = 0
                ' "CONNECT BY PRIOR" is the last entry of Mae in every branch, and its paired
                ' MaeSpace value is 0 in each of them.
                Con.MaeSpace(32) = 0
        End Select
    End Sub

End Class
