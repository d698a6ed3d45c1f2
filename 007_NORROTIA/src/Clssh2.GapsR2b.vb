' Round 2 (r2b): the kinds of merge field a template tag names (DataMargeNode), as Clssh2 tells them apart.
Partial Class Clssh2
    Friend Enum NodeType
        DateTime
        DirName
        Entity
        ListRowValue
        Master
        Place
        RowValue
        SignDate
        Tag_basic_162_6_6_NumConvEx
        Tag_basic_162_6_7_Manual
        Tag_basic_626_1_TextBlock
        Tag_basic_626_1_TextBlock_REV
        Tag_basic_626_2_Manual
        Tag_basic_626_2_MoneyUnit
        Tag_basic_626_2_NumUnit
        Tag_basic_626_3_Manual
        Tag_basic_626_3_MoneyUnit
        Tag_basic_626_3_NumUnit
        Tag_basic_626_4_Manual
        Tag_basic_626_5_Manual
        Tag_basic_626_6_Manual
        Tag_basic_626_6_MoneyUnit
        Tag_basic_626_6_NumUnit
        desg
    End Enum
End Class
