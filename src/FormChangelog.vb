''' <summary>
''' Shows release notes for a chosen version. Each entry of ComboBox3 is matched by exact string
''' comparison to a picture address and a block of formatted text, which go into PictureEdit1 and
''' LabelControl9. On load the form selects the entry built from the running assembly's version, so
''' the change handler fills both controls without a user click. Every control update is passed as a
''' lambda to AppHelpers.InvokeOnControl along with the control it touches. Clicking a link inside
''' the label's text hands that link to the operating system, and the only state kept between calls
''' is what the three controls currently hold.
''' </summary>
Public Class FormChangelog

    ''' <summary>
    ''' Runs once when the form first loads, before it is shown. Its only job is to pick the initial
    ''' combo entry, which in turn makes ComboBox3_SelectedIndexChanged fill the picture and the
    ''' notes.
    ''' </summary>
    Private Sub FormChangelog_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' CheckForIllegalCrossThreadCalls is a Shared property of Control, so this assignment
        ' turns off the cross-thread access check for every control in the process, not only this
        ' form's. It also stays off after the form closes.
        CheckForIllegalCrossThreadCalls = False
        ' The empty Catch absorbs any exception from the block. That includes the
        ' ArgumentException that Version.ToString(3) throws when the build component is undefined.
        ' In that case the form opens without this code selecting an entry, and no notes are
        ' loaded.
        Try
            ' If the combo raises its change event synchronously during the assignment, the
            ' handler runs inside this Try as well, so any failure there is also swallowed on the
            ' load path.
            AppHelpers.InvokeOnControl(ComboBox3, Sub()
                                                      ComboBox3.SelectedItem = My.Application.Info.Version.ToString(3) + " (last version)"
                                                  End Sub)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Fires when a hyperlink inside LabelControl9's formatted text is clicked, and e.Link carries
    ''' the link's target. An anchor tag like the one in the 7.2.1 notes is what produces such a
    ''' link.
    ''' </summary>
    Private Sub LabelControl9_HyperlinkClick(sender As Object, e As DevExpress.Utils.HyperlinkClickEventArgs) Handles LabelControl9.HyperlinkClick
        ' Any failure to open the target is ignored, so a click that cannot be handled simply does
        ' nothing visible.
        Try
            ' Process.Start receives the raw link text. Where shell execution applies, the system
            ' chooses the program, such as the default browser for a web address.
            System.Diagnostics.Process.Start(e.Link)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Maps the selected combo text to one release's picture and notes through a chain of exact
    ''' string comparisons. Each branch assigns the image first, then the text. An entry that
    ''' matches no branch leaves both controls showing the previous selection's content. When the
    ''' user changes the selection, this handler has no Try block of its own.
    ''' </summary>
    Private Sub ComboBox3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox3.SelectedIndexChanged
        ' Only the item's display text matters, because SelectedItem is converted with ToString.
        ' Under Option Compare Binary, the default, = on strings is case-sensitive and must match
        ' the full text, including any suffix.
        Dim versionName As String = ComboBox3.SelectedItem.ToString
        ' Only the newest entry carries the " (last version)" suffix, matching the string built in
        ' FormChangelog_Load, so a bare "7.2.8" would fall through every branch. For example,
        ' selecting "7.2.5" fails the first four tests and runs the fifth branch.
        If versionName = "7.2.8 (last version)" Then
            ' Each branch passes InvokeOnControl the control whose property its lambda sets, so
            ' the picture and the label are updated through two separate calls.
            AppHelpers.InvokeOnControl(PictureEdit1, Sub()
                                                         ' A picture that can't be downloaded leaves the box
                                                         ' empty (Nothing). The download finishes before the
                                                         ' label text below is set.
                                                         PictureEdit1.Image = AppHelpers.LoadImageFromUrl("https://i.imgur.com/vp0jK1w.png")
                                                     End Sub)
            ' The label is set only after the image call returns. While a slow download runs, the
            ' label therefore still shows the previously selected release's notes.
            AppHelpers.InvokeOnControl(LabelControl9, Sub()
                                                          ' The multi-line literal keeps its line breaks and
                                                          ' leading spaces, and these are what space and
                                                          ' indent the notes on screen. Tags such as <size=12>
                                                          ' are ordinary characters in the string and show as
                                                          ' formatting only where the label renders markup.
                                                          LabelControl9.Text = "


  <size=12> New Release</size>



  *Realize Sky/server and Realms*

   300+ Realms server,

   huge networks and more online are working on MMC. Even RealmSMP join MMC.

   *Unrealized image like your 3D Skin Helm*

  Use custom image to PNG for Unrealized.

  You create par of skin part.

  Minimum *1090 Pixel pass* .

  You can upload Unrealized image of format png at he skin.

   *View coping skin picture*

  You Get help new skin version switching 1.8 ♥ 1.7

   *Custom window resolution(like render Skin)*

  You change window Minecraft resolution on MMC.

   *Custom Alt account*

  You save you secound nick use TAB.

  You can choice you lost nick to left TAB

    *Use Nodes of OptiFine And OptiFabric ModPacks *

   You create mod require OptiFine

   *MMCP ModPacks connected nodes*

  You select nodes downloading the ModPacks file.

  The  file is jar format inside MMCP.

  You import MMCP Packs on MMC.

   *Show is not find packs image*

    You find is set too the Summary in Edit Pack.

   *Cleaner all Minecraft Version patch*

  You get help the Cleaner Files > MC > VersionName.

 You make back up Cleaner Files Version.

  Use Manually File Explorer in folder.

 Useful clean fix.json and old Java Patch file.

     *Immutable Modpacks installed*

     You reinstall modpacks is subforder.

  Old modpacks sybforder patch remove.

     *Manually control window mode skin render (3D Mode)*

  You Press F2 .

  frmRenderSkin.Show

     *Option Edit CFG in *

  You press F2..

  frmEditCfg.Show

     *Autorun Edit Pack file*

  AUto press F2 Panel Edit Shortcuts.

  Action Edit inProgress Change..

   *Confirm to zip in Pack in Pack*

 ☆You Zip from global propery.

 Zip Button.

Finally MMCP HTTPS is updated.


"
                                                      End Sub)
        ElseIf versionName = "7.2.7" Then
            ' This branch and every later one repeat the first branch's shape: a picture address,
            ' then one literal for LabelControl9. The branches share nothing except the two
            ' controls.
            AppHelpers.InvokeOnControl(PictureEdit1, Sub()
                                                         PictureEdit1.Image = AppHelpers.LoadImageFromUrl("https://i.imgur.com/TJuXKuS.png")
                                                     End Sub)
            ' Assigning Text replaces the whole label, so nothing from the previously viewed
            ' release remains, even when the new text is shorter.
            AppHelpers.InvokeOnControl(LabelControl9, Sub()
                                                          ' The literal opens with several line breaks, which
                                                          ' push the heading down inside the label. Removing
                                                          ' them would shift the notes upward.
                                                          LabelControl9.Text = "




  <size=12> New Release</size>





  *Custom Pingo and Pongo*

   You change server and gate from options.

  This Space Hecash Player ID is Server Minecraft.

   *Download benchmark speed of nodes work on MMC*

  You add file Packs are stats reponse easy load.

  Automatic Open Downloader way like XML ID.

     *Winterboro Room Launcher*

  You choice you want Room Launched.

  Asistance on work Winterboro Room.

  A favorit Room of Hecash Network.

    *Minecraft client during launch from client user*

  You get help divers version height.

   *Open Explorer scripting patch propertys*

  You Index Arguments Options patch.

 *Not add scripting automatic jvm Arguments*

  You get help version Minecraft didn't need.

  Clean scripting from env Pack.

     *ModLoders preferences*

  You create Perso launchcode environment.

  You add list ID Name Version with file ModPacks.

 Development script child class to MOdloder Version Name.

     *A purge deprecated on a syntax in MMC*

  Option who fire may take to mismatched is remove.

    *Nwe Location and Name Launcher in Flags Resources c-Free*

Finally MMCP HTTPS is updated.
"
                                                      End Sub)
        ElseIf versionName = "7.2.6" Then
            ' The 7.2.6, 7.2.5, 7.2.4 and 7.2.3 branches all pass the same address, so these
            ' releases show the same picture. Each selection still calls LoadImageFromUrl again,
            ' because this handler keeps no record of what it last loaded.
            AppHelpers.InvokeOnControl(PictureEdit1, Sub()
                                                         PictureEdit1.Image = AppHelpers.LoadImageFromUrl("https://i.imgur.com/X1caAcP.png")
                                                     End Sub)
            ' The closing quote sits on its own line after a run of spaces, so those spaces and
            ' the final line break become trailing characters of the displayed text.
            AppHelpers.InvokeOnControl(LabelControl9, Sub()
                                                          LabelControl9.Text = "



  *Open Dashboard from Executable file.*

   You add mode -h like all Applications.


   *Minecraft launch client session from paste code.*

  You create session from string authentication.

  Use Scripting CMD mode sudo command remove fail.


  *Sin City follower*

  Settings file of SinCity(client/Mods) in folder Config.

   *Add new pack select from Arg >> .\Hawks -ComboBoxVersion=1.8.9 -Server=MyDNS*

   You add select Hawks ID > Minecraft 1.8.9 for launch.


    *Change Version button*

   You cliq file patch in menu > version > rename.

   *Using Muilt Server*

   You add server in all version of experimentals.

   You add server in Various type 1.17/1.18 + JRE 18(snapshot 2/Release)

   You create game is play multiplayer from ID.

   Most important imported is use ID for Cross Action.

   Your get help create server easy.

   *Use multi Client in client in off line on real speak MMC 2024.*

  Finally MMCP HTTPS reported bug or any propery for MMC.
               "
                                                      End Sub)
        ElseIf versionName = "7.2.5" Then
            ' Picking 7.2.5 right after 7.2.6 reloads an identical address. The visible picture
            ' stays the same, but the call and its wait still happen.
            AppHelpers.InvokeOnControl(PictureEdit1, Sub()
                                                         PictureEdit1.Image = AppHelpers.LoadImageFromUrl("https://i.imgur.com/X1caAcP.png")
                                                     End Sub)
            AppHelpers.InvokeOnControl(LabelControl9, Sub()
                                                          LabelControl9.Text = "



  *Using Mods like Lazy Chat and CityBuild Options*

  You create cfg special in %APPDATA%/mods/lazychat.


  *Sin City follower*

  Actions scriptcmd automatic detect file .Neko/.Patched .

   *Add new Offline Pack*

   You add file ID or clone in folder Packs.

   *Connect cFramework ID Offline*

   You Run Ojba.py from c-Folder framework.

   You add IDs\ID from client all via on nodes MMC.

   Your manually select action Patch or Clone.


    *º and ¨ Key Console*

   You add '|' || {{#Framework}} like Header from ^.

   *New Panel*

   You add new Filter Edit and size resizable window.

   You add scratch, select, move actions like work in editor text from folderDialog.

   You create clone cmd DialogTheme Editor.


Finally MMCP HTTPS reported bug or any propery for MMC.
               "
                                                      End Sub)
        ElseIf versionName = "7.2.4" Then
            ' Matching is exact, so an entry stored as "7.2.4 " with a trailing space would not
            ' reach this branch.
            AppHelpers.InvokeOnControl(PictureEdit1, Sub()
                                                         PictureEdit1.Image = AppHelpers.LoadImageFromUrl("https://i.imgur.com/X1caAcP.png")
                                                     End Sub)
            AppHelpers.InvokeOnControl(LabelControl9, Sub()
                                                          LabelControl9.Text = "



  *Change is new preference Show Ext*

     *Using Mod Sin City craftms*

  Actions scriptcmd automatic detect file .Neko/.Patched .

     *custom Background and Foreground*

  You change color BG and FG resource main.


     *Connect cFramework ID Offline*

    You add format \ and / in Input Box.

   *Set Default List and Icon View mode in Console*

    You add use List or Icon view mode in dialog console.

    *Add Key Action for Console and Launcher Form*

   "
                                                      End Sub)
        ElseIf versionName = "7.2.3" Then
            ' Unlike the branches above, this literal starts its first line right after the
            ' opening quote, so the heading sits at the top of the label with no leading blank
            ' lines.
            AppHelpers.InvokeOnControl(PictureEdit1, Sub()
                                                         PictureEdit1.Image = AppHelpers.LoadImageFromUrl("https://i.imgur.com/X1caAcP.png")
                                                     End Sub)
            AppHelpers.InvokeOnControl(LabelControl9, Sub()
                                                          LabelControl9.Text = "   *MMC LOCAL CONTROL LEGACY Niggatick*

  You add void Run Arguments Super Spam Window Splash time.

  You create help Window chat.

  You create help client split.

  Your server works on split wn Black Win7r Win10 RoundWin.

  Project MMC setup discontinuing on working visual.



    *Add Key Action for Console and Launcher Form*

   You click keyc show Panel Minecraft Controler Action.

   You click keyz show Panel Edit Inprogess dwanload mode.

    *Skin Viewver Color 3D Render*

   Finally MMCP HTTPS reported bug         or any propery for MMC.
               "
                                                      End Sub)
        ElseIf versionName = "7.2.2" Then
            ' From here down, 7.2.2, 7.2.1, 7.2.0, 7.1.4, 7.1.3, 7.1.0 and every older entry pass
            ' one shared address, while 7.1.6 and 7.1.5 use a different one.
            AppHelpers.InvokeOnControl(PictureEdit1, Sub()
                                                         PictureEdit1.Image = AppHelpers.LoadImageFromUrl("https://i.imgur.com/HUXLupU.png")
                                                     End Sub)
            AppHelpers.InvokeOnControl(LabelControl9, Sub()
                                                          LabelControl9.Text = "    *Foundation special blocks Special Sky*

   Isolation MMC Library Minecraft for all version release.

    Use config files similar of mods/cfg for Optifabric MMC Experimentals/Betas.

Finally MMCP HTTPS reported bug or any propery for MMC.
               "
                                                      End Sub)
        ElseIf versionName = "7.2.1" Then
            ' Selecting 7.2.1 after 7.2.2 keeps the same picture but changes the text, since only
            ' the literal differs between these two branches.
            AppHelpers.InvokeOnControl(PictureEdit1, Sub()
                                                         PictureEdit1.Image = AppHelpers.LoadImageFromUrl("https://i.imgur.com/HUXLupU.png")
                                                     End Sub)
            AppHelpers.InvokeOnControl(LabelControl9, Sub()
                                                          ' The doubled quotes inside this literal become
                                                          ' single quote characters, which keeps the anchor
                                                          ' tag's attribute quoted. That anchor is what lets
                                                          ' the label raise HyperlinkClick, which
                                                          ' LabelControl9_HyperlinkClick handles.
                                                          LabelControl9.Text = "
  <size=12> BugsFix </size>

    Correct Selected Item List Load version Javas, for uses correct path bin.

    You no more afraid for save your Minecraft Account, About force are load this problem you can return all few versions false you read Session invalid.

    Like all installed ModPacks in MMC, You run too is Mods ModPacks add this is link have were obligate from  connected Launcher Mods/ModPacks.

    You analize source Minecraft of the misc resourcename target name is .minecraft.resources.

    Receip server.options for scriptCommand CMD, is valid all version.

    You can choice what launch Mod Actions of MMC, You create Control about is JAVA use version of ModPacks create require interfer with MMC.

    Don't create premium clean of folder resourcepacks or folder resources version but detected not use 5 day or more ( can return file open resourcepacks ).

    Minecraft Pakcs are has is some resource missing, he is build for Part <a href=""https://www.curseforge.net/minecraft/modpacks""> CurseForge ModPacks </a>, You create mode cleaner save space instal Configs files associated this resources at forece, is purge CurseForge.

SoftForge detected patch bug only in \Mods , you add create build if capacity Folder is lost lower 90%.

Other version is deprecated, Use version 7.2 for Latest Connection Server HTTPS.
   "
                                                      End Sub)
        ElseIf versionName = "7.2.0" Then
            ' The comparison uses the full three-part name, so "7.2" alone would match neither
            ' this branch nor 7.2.1 or 7.2.2.
            AppHelpers.InvokeOnControl(PictureEdit1, Sub()
                                                         PictureEdit1.Image = AppHelpers.LoadImageFromUrl("https://i.imgur.com/HUXLupU.png")
                                                     End Sub)
            AppHelpers.InvokeOnControl(LabelControl9, Sub()
                                                          LabelControl9.Text = "
  <size=12> Edit Session </size>

You switch 1.8 ♥ 1.7
       •Use Real Nick >>> {{gsimba34NVM8}}
       •Use CrackMode True
    (Premium account works in real nick => sessionInvalided end for the real premium account)

You Fix Non UniqueId is fire Error deprecated connection arguments session to server Moujang ( hare.json get list incorrect of Id change or desactive can retourn all few version, 2021 is deprecate your Id may delete )
You cant live Id is delete for Language Files Offlien mode in preference.


"
                                                      End Sub)
        ElseIf versionName = "7.1.6" Then
            ' 7.1.6 and 7.1.5 share a second picture address, and moving between them re-runs the
            ' download for the same picture.
            AppHelpers.InvokeOnControl(PictureEdit1, Sub()
                                                         PictureEdit1.Image = AppHelpers.LoadImageFromUrl("https://i.imgur.com/FF3VW9S.png")
                                                     End Sub)
            AppHelpers.InvokeOnControl(LabelControl9, Sub()
                                                          LabelControl9.Text = "   *Customization theme the client*

    Finally MMCP HTTPS reported bug         or any propery for MMC.
               "
                                                      End Sub)
        ElseIf versionName = "7.1.5" Then
            ' Every tested string in the chain is different, so reordering the ElseIf branches
            ' would only change how many tests run before a match, not which branch an entry
            ' reaches.
            AppHelpers.InvokeOnControl(PictureEdit1, Sub()
                                                         PictureEdit1.Image = AppHelpers.LoadImageFromUrl("https://i.imgur.com/FF3VW9S.png")
                                                     End Sub)
            AppHelpers.InvokeOnControl(LabelControl9, Sub()
                                                          LabelControl9.Text = "   *Add new Appication Linux GNU*


    You can view version of gcc, gpp, cc, bash, make, python.


   *Menu Contextual File source Minecraft*


    You can use language preference force the appearing button on Vista.


    *Real time for modpack contex shortcuts*


You can createStartupInfo you installed controler caugth for secure MMC which defect activated to Minimal Lightmode, CreateStartupInfo view from MMC Console by Adminstrators authentification mode with an password.


Window CUI shortcuts Pack is defined with the option of Key Action.

Activated crack mode crazy launch client, add need save Authorization session main.

<size=14>Authlib Injector latest ( 1.2.1 ), Microsoft Vertion Action ( select m ).</size>

 Customization theme the client 

Finally MMCP HTTPS reported bug or any propery for MMC.
               "
                                                      End Sub)
        ElseIf versionName = "7.1.4" Then
            ' No branch tests 7.1.2 or 7.1.1. An entry with either text would fall through,
            ' leaving the previous notes on screen.
            AppHelpers.InvokeOnControl(PictureEdit1, Sub()
                                                         PictureEdit1.Image = AppHelpers.LoadImageFromUrl("https://i.imgur.com/HUXLupU.png")
                                                     End Sub)
            AppHelpers.InvokeOnControl(LabelControl9, Sub()
                                                          LabelControl9.Text = "   *Edit ser*

    *BugsFix*

    Correct Selected Item List Load version Javas, for uses correct path bin.

   SoftForge detected patch bug only in \Mods , you add create build if capacity Folder is lost lower 90%.

   Bug fix file modloder factory at generate forceload to sepecial ModLoder Filter ModPacks.

The length of hash is help MMCP download bug file.

    Other version is deprecated, Use version 7.2 for Latest Connection Server HTTPS.



   "
                                                      End Sub)
        ElseIf versionName = "7.1.3" Then
            ' The image and text calls run in the same order as in the other branches. A failed
            ' download therefore still lets the notes update, with an empty picture box beside
            ' them.
            AppHelpers.InvokeOnControl(PictureEdit1, Sub()
                                                         PictureEdit1.Image = AppHelpers.LoadImageFromUrl("https://i.imgur.com/HUXLupU.png")
                                                     End Sub)
            AppHelpers.InvokeOnControl(LabelControl9, Sub()
                                                          LabelControl9.Text = "   *Origin Preference*

  Oringal path Minecraft are load ~/.minecraft.

  Threading redefined for launch Minecraft Commandline.

   You add Loading delay execute action to 4 second.

  Version AppData mode 32/128/64 bit.


   *Modify GFX*


<b>PNG is remplace image de fond des skins :</b>

Wiki.png Block

Logo.png
Title.png Minecraft

Release_0_2_b.png  <-
Release_1_a.png
Release_1_0_1.png

Default.png

Spalash.png Splash Skin.png


The MMC Resources GFX is create like file XML.

   Vertical of face are dynamic know is length picture.

Modules is virtual file Protection FORGE.

   *Edit Console and Launcher*


   The new Position Launch</u> change Name is FormC LauncherForm .

Finally MMCP HTTPS reported bug or any propery for MMC.
               "
                                                      End Sub)
        ElseIf versionName = "7.1.0" Then
            ' The symbols and Devanagari text in this literal are kept as UTF-16 in the .NET
            ' string and reach the label unchanged. They display correctly only where the label's
            ' font has glyphs for them.
            AppHelpers.InvokeOnControl(PictureEdit1, Sub()
                                                         PictureEdit1.Image = AppHelpers.LoadImageFromUrl("https://i.imgur.com/HUXLupU.png")
                                                     End Sub)
            AppHelpers.InvokeOnControl(LabelControl9, Sub()
                                                          LabelControl9.Text = "   *Edit ser*

  ✅No more bug version present for automable JRE UpToDate detect.

  ✅LWJGL is correct set LWJGL2 or LWJGL3 source version 11.22.33 is patch files who match to JRE version.

    For Earred version 7.0.x is important passed this update, problem of JRE version 3.8+  is repaired करément.

        You add New checkbox Prepare for JRE version 7 is reader (way for v8) same as 9, 11, 18, 19(inprogess) JRE version for!.

|         बराबर आधुनिक JRE संस्करण 7 के साथ सुविधा-संपन्न है (v8 के लिए रास्ता) जैसा कि 9, 11, 18, 19 (प्रगति में) JRE संस्करण के लिए!

*<size=9>  Last logo Release V 1.9.0-1.13.1-1.14.4- Snapshot-20w06</size>*

> Snapshot_20w6 & 10w13a पुराना हैं, 1.14 - 1.16 के पिछले चेंज को लॉन्च करने की एक सुविधा जोड़ें।

Minecraft 0.30 c2.C16 park सुप्रा कंनरुर mojang, credit Online for c2

Add new version is clase des versions <B> projects 2007-2009 Launched during Later after version 1.<B>

  *font default selection</>

✅Correct Source of MInecraft Bug

✅Play Online with phantosme.

✅Get exist img proviewer

    Minecraft version minimum launch is 16w0A Snapshot White Red Blue.

   Launcher select version server house version proprety 32bit 128 68 bits.

Finally MMCP HTTPS reported bug          or any propery for MMC.
               "
                                                      End Sub)
        ElseIf versionName = "7.0.5" Then
            ' The text begins with a size tag at its very first character, so the formatting that
            ' tag sets starts before the heading.
            AppHelpers.InvokeOnControl(PictureEdit1, Sub()
                                                         PictureEdit1.Image = AppHelpers.LoadImageFromUrl("https://i.imgur.com/HUXLupU.png")
                                                     End Sub)
            AppHelpers.InvokeOnControl(LabelControl9, Sub()
                                                          LabelControl9.Text = "<size=13>  *Develop Encrypt Launcher App Spec*

  Add language i did develop a php file anothers real privacy of you server to MMC.

  Because nuber of actions is huge you can find the file name CONSTANT.txt he is have 200 lines classement by 0-2 type ( 0 is GET alway default 2 is SIMPLE GET and POST  ) type 0 is license CODE generated from SESSION MMC Launcher user create only from argument code for patch is [@i.e@] for server argument instand code Execution script program use Lock Key LockMMC option (patched file use color from MMC default it base is select from script Closure )
  Array says thoses product is create over a play MMC (launched open, put arguments) take get param code instand question of server.<//size>
  Lock key from id <//size>
  ~ License pack MMC did create for me keyForm get value have a random code length diffirent after a period of 44 minutes and 44 secounde) Code is only active from NigaRadius Key choice id by patched id of MMC encoded you arguments session MMC Launcher user (use file InKey for type Launcher format txt,json,XML,Html,Js,Dart,php,db,bdd,csv,exe,dll,python,c-framework,ini )
  Database available  for java server and Java NIO 64 bit XML file of virtual server -> {{#oProgess}}<//size>
  Special Argument Lock MMC

  done in 1-200 type 1 and has for be code sucessfuly.
</size>"
                                                      End Sub)
        ElseIf versionName = "7.0.4" Then
            ' 7.0.4 and 7.0.3 assign almost the same notes; only the leading indentation differs.
            ' That difference is visible on screen, because the literal keeps spaces as typed.
            AppHelpers.InvokeOnControl(PictureEdit1, Sub()
                                                         PictureEdit1.Image = AppHelpers.LoadImageFromUrl("https://i.imgur.com/HUXLupU.png")
                                                     End Sub)
            AppHelpers.InvokeOnControl(LabelControl9, Sub()
                                                          LabelControl9.Text = "     *Develop Option Optfine*

    Only work on MMC 2021 but detected in Launcher version only in may, check update for version on nodes 2023, 11 November for update newly.

    One Option Allow presearch.

    One Option You check update if configuration have a modModloader, for get best ModLoder installed ID pack exist compatible only for present version modpack enabled init: sort modemods by first  version is older for last version available new (folder: modfactory).

First good Client Message MMC 2021 say Help, Config new Version for MMC.
              "
                                                      End Sub)
        ElseIf versionName = "7.0.3" Then
            ' Each branch builds its own literal, so changing wording shared by 7.0.4 and 7.0.3
            ' means editing both places.
            AppHelpers.InvokeOnControl(PictureEdit1, Sub()
                                                         PictureEdit1.Image = AppHelpers.LoadImageFromUrl("https://i.imgur.com/HUXLupU.png")
                                                     End Sub)
            AppHelpers.InvokeOnControl(LabelControl9, Sub()
                                                          LabelControl9.Text = "   *Develop Option Optfine*

  Only work on MMC 2021 but detected in Launcher version only in may, check update for version on nodes 2023, 11 November for update newly.

  One Option Allow presearch.

  One Option You check update if configuration have a modModloader, for get best ModLoder installed ID pack exist compatible only for present version modpack enabled init: sort modemods by first  version is older for last version available new (folder: modfactory).

  First good Client Message MMC 2021 say Help, Config new Version for MMC.
              "
                                                      End Sub)
        ElseIf versionName = "7.0.2" Then
            AppHelpers.InvokeOnControl(PictureEdit1, Sub()
                                                         PictureEdit1.Image = AppHelpers.LoadImageFromUrl("https://i.imgur.com/HUXLupU.png")
                                                     End Sub)
            AppHelpers.InvokeOnControl(LabelControl9, Sub()
                                                          LabelControl9.Text = "
  *<size=16>Included Image C#=> C-Framework Script<size>*

    Your Feature is Modification<b>CommandLine</b>for MMC Launcher(ForgeBlocks) commandling CmdExe for a script file if the server script ( with file config file extend is PLack "
                                                      End Sub)
        ElseIf versionName = "7.0" Then
            ' The two-part names "7.0", "6.1" and "6.0" are matched literally, so "7.0.0" would
            ' not reach this branch.
            AppHelpers.InvokeOnControl(PictureEdit1, Sub()
                                                         PictureEdit1.Image = AppHelpers.LoadImageFromUrl("https://i.imgur.com/HUXLupU.png")
                                                     End Sub)
            AppHelpers.InvokeOnControl(LabelControl9, Sub()
                                                          LabelControl9.Text = "
  *Develop Connection Nodes on BlazzyBlocks*


    Develop Update for multi version build at line types file JavaScript AppName
    The New forms node are Moving the best developmental fast download for MMC1.7 Version.
    "
                                                      End Sub)
        ElseIf versionName = "6.1" Then
            ' Like the other older entries, this branch reuses the shared picture address, so 6.1
            ' shows the same picture as 7.0 and 6.0.
            AppHelpers.InvokeOnControl(PictureEdit1, Sub()
                                                         PictureEdit1.Image = AppHelpers.LoadImageFromUrl("https://i.imgur.com/HUXLupU.png")
                                                     End Sub)
            AppHelpers.InvokeOnControl(LabelControl9, Sub()
                                                          LabelControl9.Text = "

  *Launcher Client context version*

  Has a new program context by MMC Launcher just connect, that's follow Version and Source (auto-server,) Event not remain in MMC Folder Develop by CmdExe console channel (exist String NotepadString Method) for redirection (basic Configuration From script).


    Executions CmdExe is help CMD , context is change with add parameters the file main.json (command type type begin by ['sudo' and END not static) link to the object class is file Command {`cd` and `java` is exec dynamic.)<size=16>;Override End</size>"
                                                      End Sub)
        ElseIf versionName = "6.0" Then
            ' This is the last branch that loads content; after it only the empty-text case
            ' remains.
            AppHelpers.InvokeOnControl(PictureEdit1, Sub()
                                                         PictureEdit1.Image = AppHelpers.LoadImageFromUrl("https://i.imgur.com/HUXLupU.png")
                                                     End Sub)
            AppHelpers.InvokeOnControl(LabelControl9, Sub()
                                                          LabelControl9.Text = "<b>New Scripting Cmd</b>Release 10 Connect to same server in same time. Diapositive.cs HLM for base registry (config)

Edit ser.

"
                                                      End Sub)
        ElseIf versionName = Nothing Then
            ' VB's = operator treats Nothing and an empty string as equal, so this branch runs
            ' when the selected item's text is empty. It then moves the selection to the first
            ' entry.
            AppHelpers.InvokeOnControl(ComboBox3, Sub()
                                                      ' When this assignment changes the selection,
                                                      ' SelectedIndexChanged is raised again. The handler
                                                      ' then re-enters and loads whatever branch the first
                                                      ' entry's text matches.
                                                      ComboBox3.SelectedIndex = 0
                                                  End Sub)
        End If
    End Sub
End Class
