Partial Class frm_Form8
    Inherits System.Windows.Forms.Form
#Region "PARTB"

    Friend WithEvents __n4bf5122f344554c53bde2ebb As UIComponents.GradientPanel
    Friend WithEvents __ndbc1b4c900ffe48d575b5da5 As System.Windows.Forms.TabControl
    Friend WithEvents __n084fed08b978af4d7d196a74 As System.Windows.Forms.TabPage
    Friend WithEvents __ne52d9c508c502347344d8c07 As System.Windows.Forms.TabPage
    Friend WithEvents __ne77b9a9ae9e30b0dbdb6f510 As System.Windows.Forms.TabPage

    Friend WithEvents __n67586e98fad27da0b9968bc0 As System.Windows.Forms.Label
    Friend WithEvents __nca358758f6d27e6cf4527293 As System.Windows.Forms.Button
    Friend WithEvents __nbeead77994cf573341ec17b5 As System.Windows.Forms.Button
    Friend WithEvents __n2b4c342f5433ebe591a1da77 As System.Windows.Forms.Label
    Friend WithEvents __n01ba4719c80b6fe911b091a7 As System.Windows.Forms.TabPage
    Friend WithEvents __ne7cf46a078fed4fafd0b5e3a As System.Windows.Forms.TabPage
    Friend WithEvents __nef6cbd2161eaea7943ce8693 As System.Windows.Forms.GroupBox

    Friend WithEvents __n9d1e0e2d9459d06523ad13e2 As WebControl.WebRadioButton
    Friend WithEvents __n4d7b3ef7300acf70c892d832 As WebControl.WebRadioButton

    Friend WithEvents __ndc0e9c3658a1a3ed1ec94274 As System.Windows.Forms.Label
    Friend WithEvents __nc555eab45d08845ae9f10d45 As System.Windows.Forms.Label
    Friend WithEvents __n4a64a107f0cb32536e5bce6c As System.Windows.Forms.Label
    Friend WithEvents __nf299791cddd3d6664f667084 As System.Windows.Forms.Label
    Friend WithEvents __nab897fbdedfa502b2d839b6a As System.Windows.Forms.Label
    Friend WithEvents __n83891d7fe85c33e52c8b4e58 As System.Windows.Forms.Label
    Friend WithEvents __n2f0fd1e89b8de1d57292742e As System.Windows.Forms.Label
    Friend WithEvents __n7cb7c4547cf2653590d7a9ac As System.Windows.Forms.Label
    Friend WithEvents __n8f11b05da785e43e713d0377 As System.Windows.Forms.Label

    Friend WithEvents __n452ba1ddef80246c48be7690 As WebControl.WebTextBox

    Friend WithEvents __n68aa2e2ee5dff96e3355e6c7 As System.Windows.Forms.Label
    Friend WithEvents __n58f7b0780592032e4d8602a3 As System.Windows.Forms.Label
    Friend WithEvents __n77adfc95029e73b173f60e55 As System.Windows.Forms.Label
    Friend WithEvents __nbd4fc42a21f1f860a1030e6e As System.Windows.Forms.Label
    Friend WithEvents __n1f18d650d205d71d934c3646 As System.Windows.Forms.Label
    Friend WithEvents __n9652595f37edd08c51dfa265 As System.Windows.Forms.Label
    Friend WithEvents __nffe679bb831c95b67dc17819 As WebControl.WebRadioButton
    Friend WithEvents __n36a9e7f1c95b82ffb99743e0 As WebControl.WebRadioButton
    Friend WithEvents __na12871fee210fb8619291eae As System.Windows.Forms.Label
    Friend WithEvents __n50cff72c8e550546d661ec23 As System.Windows.Forms.Label
    Friend WithEvents __nd4ea3fc5537ce615543ea44f As System.Windows.Forms.GroupBox
    Friend WithEvents __nb7586d310e5efb1b7d10a917 As System.Windows.Forms.GroupBox
    Friend WithEvents __n7c2f2290b282a9630f38a244 As WebControl.WebRadioButton
    Friend WithEvents __nf94d7226f46fe9ddfec9f135 As WebControl.WebRadioButton
    Friend WithEvents __n70e34c863b2cd26829ca7eaf As System.Windows.Forms.GroupBox
    Friend WithEvents __n7a53cc5deb60512f3dacacc7 As WebControl.WebRadioButton
    Friend WithEvents __nf9535535516e208e35e9c0e7 As WebControl.WebRadioButton
    Friend WithEvents __nad406961a6518e07ac4e4003 As System.Windows.Forms.GroupBox
    Friend WithEvents __ne8546cc76760ca144478fd5a As WebControl.WebRadioButton
    Friend WithEvents __n988af319139bfea146ca2abd As WebControl.WebRadioButton
    Friend WithEvents __nd2b626dae0c97499d0cc2bdc As System.Windows.Forms.GroupBox
    Friend WithEvents __n76041893ded822cad95e7825 As WebControl.WebRadioButton
    Friend WithEvents __nd26b715881de3752c4e857a1 As WebControl.WebRadioButton
    Friend WithEvents __n5c6037e17112ad2502ced33a As System.Windows.Forms.GroupBox
    Friend WithEvents __necabcf9456f655b8133caeb0 As System.Windows.Forms.GroupBox
    Friend WithEvents __na8b1b4fe0930de4baff9b552 As System.Windows.Forms.Label
    Friend WithEvents __n75046585de3d1d05fdf793a3 As System.Windows.Forms.Label
    Friend WithEvents __n57a811f1ed181bb2fd2786c1 As System.Windows.Forms.Label
    Friend WithEvents __ndf5a59a3fc11519aaa5e9566 As System.Windows.Forms.Label
    Friend WithEvents __n4e354948009000152409650b As System.Windows.Forms.Label
    Friend WithEvents __ndffc5883aeb580c84ea339b2 As System.Windows.Forms.Label
    Friend WithEvents __n8d7f7d4d96368539325e532f As System.Windows.Forms.Label
    Friend WithEvents __nbd6e29718aa3b7dd0d1df56c As System.Windows.Forms.Label
    Friend WithEvents __na352b1a99ea9f8e7a2db9014 As System.Windows.Forms.Label
    Friend WithEvents __n730cf5cef8fe9097fe1f450c As System.Windows.Forms.Label
    Friend WithEvents __nddc33e37775dda87f02e504e As System.Windows.Forms.Label
    Friend WithEvents __n951a5261ad98036aba4de65a As System.Windows.Forms.Label
    Friend WithEvents __n4a095b18e3bbcbddb68389e0 As System.Windows.Forms.Label
    Friend WithEvents __n34d9ef9208d1b26bc3c7c614 As WebControl.WebTextBox
    Friend WithEvents __n3da5c199770b6698291ece54 As System.Windows.Forms.Label
    Friend WithEvents __nc79b932e1e1da3c0e098e5ad As System.Windows.Forms.Label
    Friend WithEvents __nee9040f65c341855e070ff43 As System.Windows.Forms.GroupBox
    Friend WithEvents __n8655173af1ec080de2dae0c6 As WebControl.WebRadioButton
    Friend WithEvents __n62c5e5f8411632eb7f39af42 As WebControl.WebRadioButton
    Friend WithEvents __n88a570240d07fd1ed883b7b9 As System.Windows.Forms.Label
    Friend WithEvents __n067dba1d4cb3765f24fcd163 As System.Windows.Forms.Label
    Friend WithEvents __n434437dd2e551013d4d24b6c As System.Windows.Forms.GroupBox
    Friend WithEvents __n2d88972e9536ba54deed37db As WebControl.WebRadioButton
    Friend WithEvents __ne707bb0255363ce4af4d59c8 As WebControl.WebRadioButton
    Friend WithEvents __nf5ced90fd1be73a76a863237 As System.Windows.Forms.Label
    Friend WithEvents __nc8375c97ff4de7ffd388c9d4 As System.Windows.Forms.Label
    Friend WithEvents __n3ff9292ba5f21031dff50cc2 As System.Windows.Forms.Label
    Friend WithEvents __nbd3dd7a61e34584edd374ac1 As WebControl.WebTextBox
    Friend WithEvents __n332078622e9d44ebffd2e1df As WebControl.WebTextBox
    Friend WithEvents __n5ef358b2b0d9ec7733f53e68 As WebControl.WebTextBox
    Friend WithEvents __n14016934aaeb3931346dc771 As WebControl.WebTextBox
    Friend WithEvents __n690ba5b8a42559f61d848e99 As WebControl.WebTextBox
    Friend WithEvents __n3d73c0c831c942c1996ca667 As System.Windows.Forms.Label
    Friend WithEvents __n19d2caac5b173e21e7f0e6a7 As System.Windows.Forms.Label
    Friend WithEvents __n907fc8ee5625eb4ce539e155 As System.Windows.Forms.Label
    Friend WithEvents __n873003201bf934ec46e1bb3e As System.Windows.Forms.Label
    Friend WithEvents __nf25a3ecbac0116fdbb747757 As System.Windows.Forms.Label
    Friend WithEvents __nae592fea7a46588094901044 As WebControl.WebTextBox
    Friend WithEvents __n0cbe2530826620a35c083d1e As WebControl.WebTextBox
    Friend WithEvents __n2d37035d29adb13da1bc43a5 As System.Windows.Forms.GroupBox
    Friend WithEvents __nf038decc242e73ab95e6a7bc As System.Windows.Forms.Label
    Friend WithEvents __nba3f41a0f9a89d07b7bfb26e As System.Windows.Forms.Label
    Friend WithEvents __nb0dc5c381a7c21a3fa9fdc2b As System.Windows.Forms.Label
    Friend WithEvents __n556fc67dccaa745d4770d698 As System.Windows.Forms.Label
    Friend WithEvents __n742ef2bb209e9ea73760a276 As System.Windows.Forms.Label
#End Region

End Class
