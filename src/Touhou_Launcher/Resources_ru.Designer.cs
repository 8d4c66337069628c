namespace Touhou_Launcher {
    using System;
    
    
    [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0")]
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
    [global::System.Runtime.CompilerServices.CompilerGeneratedAttribute()]
    public class Resources_ru {
        
        private static global::System.Resources.ResourceManager resourceMan;
        
        private static global::System.Globalization.CultureInfo resourceCulture;
        
        [global::System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")]
        internal Resources_ru() {
        }
        
        [global::System.ComponentModel.EditorBrowsableAttribute(global::System.ComponentModel.EditorBrowsableState.Advanced)]
        public static global::System.Resources.ResourceManager ResourceManager {
            get {
                if (object.ReferenceEquals(resourceMan, null)) {
                    global::System.Resources.ResourceManager temp = new global::System.Resources.ResourceManager("Touhou_Launcher.Resources_ru", typeof(Resources_ru).Assembly);
                    resourceMan = temp;
                }
                return resourceMan;
            }
        }
        
        [global::System.ComponentModel.EditorBrowsableAttribute(global::System.ComponentModel.EditorBrowsableState.Advanced)]
        public static global::System.Globalization.CultureInfo Culture {
            get {
                return resourceCulture;
            }
            set {
                resourceCulture = value;
            }
        }
        
        public static string allFilter {
            get {
                return ResourceManager.GetString("allFilter", resourceCulture);
            }
        }
        
        public static string AoCF {
            get {
                return ResourceManager.GetString("AoCF", resourceCulture);
            }
        }
        
        public static string AoCFShort {
            get {
                return ResourceManager.GetString("AoCFShort", resourceCulture);
            }
        }
        
        public static string AoCFTitle {
            get {
                return ResourceManager.GetString("AoCFTitle", resourceCulture);
            }
        }
        
        public static string ascendingToolStripMenuItem {
            get {
                return ResourceManager.GetString("ascendingToolStripMenuItem", resourceCulture);
            }
        }
        
        public static string autoClose {
            get {
                return ResourceManager.GetString("autoClose", resourceCulture);
            }
        }
        
        public static string autoCloseToolTip {
            get {
                return ResourceManager.GetString("autoCloseToolTip", resourceCulture);
            }
        }
        
        public static string bannerOffLabel {
            get {
                return ResourceManager.GetString("bannerOffLabel", resourceCulture);
            }
        }
        
        public static string bannerOffSelectTitle {
            get {
                return ResourceManager.GetString("bannerOffSelectTitle", resourceCulture);
            }
        }
        
        public static string bannerOnLabel {
            get {
                return ResourceManager.GetString("bannerOnLabel", resourceCulture);
            }
        }
        
        public static string bannerOnSelectTitle {
            get {
                return ResourceManager.GetString("bannerOnSelectTitle", resourceCulture);
            }
        }
        
        public static string bannerSettings {
            get {
                return ResourceManager.GetString("bannerSettings", resourceCulture);
            }
        }
        
        public static string bannerSize {
            get {
                return ResourceManager.GetString("bannerSize", resourceCulture);
            }
        }
        
        public static string bannerToolStripMenuItem {
            get {
                return ResourceManager.GetString("bannerToolStripMenuItem", resourceCulture);
            }
        }
        
        public static string browse {
            get {
                return ResourceManager.GetString("browse", resourceCulture);
            }
        }
        
        public static string btnCustomText {
            get {
                return ResourceManager.GetString("btnCustomText", resourceCulture);
            }
        }
        
        public static string buttonToolStripMenuItem {
            get {
                return ResourceManager.GetString("buttonToolStripMenuItem", resourceCulture);
            }
        }
        
        public static string chkCustomBanner {
            get {
                return ResourceManager.GetString("chkCustomBanner", resourceCulture);
            }
        }
        
        public static string chkCustomText {
            get {
                return ResourceManager.GetString("chkCustomText", resourceCulture);
            }
        }
        
        public static string configureToolStripMenuItem {
            get {
                return ResourceManager.GetString("configureToolStripMenuItem", resourceCulture);
            }
        }
        
        public static string crapConfigure {
            get {
                return ResourceManager.GetString("crapConfigure", resourceCulture);
            }
        }
        
        public static string crapDirLabel {
            get {
                return ResourceManager.GetString("crapDirLabel", resourceCulture);
            }
        }
        
        public static string crapLabel {
            get {
                return ResourceManager.GetString("crapLabel", resourceCulture);
            }
        }
        
        public static string crapResetStartingRepo {
            get {
                return ResourceManager.GetString("crapResetStartingRepo", resourceCulture);
            }
        }
        
        public static string crapStartingRepoLabel {
            get {
                return ResourceManager.GetString("crapStartingRepoLabel", resourceCulture);
            }
        }
        
        public static string customAdd {
            get {
                return ResourceManager.GetString("customAdd", resourceCulture);
            }
        }
        
        public static string customCategoryDeleteConfirm {
            get {
                return ResourceManager.GetString("customCategoryDeleteConfirm", resourceCulture);
            }
        }
        
        public static string customDeleteConfirm {
            get {
                return ResourceManager.GetString("customDeleteConfirm", resourceCulture);
            }
        }
        
        public static string customGames {
            get {
                return ResourceManager.GetString("customGames", resourceCulture);
            }
        }
        
        public static string customLabel {
            get {
                return ResourceManager.GetString("customLabel", resourceCulture);
            }
        }
        
        public static string customRemove {
            get {
                return ResourceManager.GetString("customRemove", resourceCulture);
            }
        }
        
        public static string DDC {
            get {
                return ResourceManager.GetString("DDC", resourceCulture);
            }
        }
        
        public static string DDCShort {
            get {
                return ResourceManager.GetString("DDCShort", resourceCulture);
            }
        }
        
        public static string DDCTitle {
            get {
                return ResourceManager.GetString("DDCTitle", resourceCulture);
            }
        }
        
        public static string defaultExec {
            get {
                return ResourceManager.GetString("defaultExec", resourceCulture);
            }
        }
        
        public static string defaultLabel {
            get {
                return ResourceManager.GetString("defaultLabel", resourceCulture);
            }
        }
        
        public static string deleteCategoryToolStripMenuItem {
            get {
                return ResourceManager.GetString("deleteCategoryToolStripMenuItem", resourceCulture);
            }
        }
        
        public static string deleteToolStripMenuItem {
            get {
                return ResourceManager.GetString("deleteToolStripMenuItem", resourceCulture);
            }
        }
        
        public static string descendingToolStripMenuItem {
            get {
                return ResourceManager.GetString("descendingToolStripMenuItem", resourceCulture);
            }
        }
        
        public static string descriptionColumn {
            get {
                return ResourceManager.GetString("descriptionColumn", resourceCulture);
            }
        }
        
        public static string detailsToolStripMenuItem {
            get {
                return ResourceManager.GetString("detailsToolStripMenuItem", resourceCulture);
            }
        }
        
        public static string DS {
            get {
                return ResourceManager.GetString("DS", resourceCulture);
            }
        }
        
        public static string DSShort {
            get {
                return ResourceManager.GetString("DSShort", resourceCulture);
            }
        }
        
        public static string DSTitle {
            get {
                return ResourceManager.GetString("DSTitle", resourceCulture);
            }
        }
        
        public static string enLabel {
            get {
                return ResourceManager.GetString("enLabel", resourceCulture);
            }
        }
        
        public static string EoSD {
            get {
                return ResourceManager.GetString("EoSD", resourceCulture);
            }
        }
        
        public static string EoSDShort {
            get {
                return ResourceManager.GetString("EoSDShort", resourceCulture);
            }
        }
        
        public static string EoSDTitle {
            get {
                return ResourceManager.GetString("EoSDTitle", resourceCulture);
            }
        }
        
        public static string errorAppdataNotFound {
            get {
                return ResourceManager.GetString("errorAppdataNotFound", resourceCulture);
            }
        }
        
        public static string errorcrapConfigNotSet {
            get {
                return ResourceManager.GetString("errorcrapConfigNotSet", resourceCulture);
            }
        }
        
        public static string errorcrapNotFound {
            get {
                return ResourceManager.GetString("errorcrapNotFound", resourceCulture);
            }
        }
        
        public static string errorFileNotFound {
            get {
                return ResourceManager.GetString("errorFileNotFound", resourceCulture);
            }
        }
        
        public static string errorGameNotFound {
            get {
                return ResourceManager.GetString("errorGameNotFound", resourceCulture);
            }
        }
        
        public static string errorInvalidNP2INI {
            get {
                return ResourceManager.GetString("errorInvalidNP2INI", resourceCulture);
            }
        }
        
        public static string errorNoCategorySelected {
            get {
                return ResourceManager.GetString("errorNoCategorySelected", resourceCulture);
            }
        }
        
        public static string errorNP2NotFound {
            get {
                return ResourceManager.GetString("errorNP2NotFound", resourceCulture);
            }
        }
        
        public static string errorOpenImage {
            get {
                return ResourceManager.GetString("errorOpenImage", resourceCulture);
            }
        }
        
        public static string errorRandomListEmpty {
            get {
                return ResourceManager.GetString("errorRandomListEmpty", resourceCulture);
            }
        }
        
        public static string errorReplaysNotFound {
            get {
                return ResourceManager.GetString("errorReplaysNotFound", resourceCulture);
            }
        }
        
        public static string errorvpatchNotFound {
            get {
                return ResourceManager.GetString("errorvpatchNotFound", resourceCulture);
            }
        }
        
        public static string executableFilter {
            get {
                return ResourceManager.GetString("executableFilter", resourceCulture);
            }
        }
        
        public static string gameConfiguration {
            get {
                return ResourceManager.GetString("gameConfiguration", resourceCulture);
            }
        }
        
        public static string gameGroup {
            get {
                return ResourceManager.GetString("gameGroup", resourceCulture);
            }
        }
        
        public static string gameIDColumn {
            get {
                return ResourceManager.GetString("gameIDColumn", resourceCulture);
            }
        }
        
        public static string games {
            get {
                return ResourceManager.GetString("games", resourceCulture);
            }
        }
        
        public static string gameSelectTitle {
            get {
                return ResourceManager.GetString("gameSelectTitle", resourceCulture);
            }
        }
        
        public static string GFW {
            get {
                return ResourceManager.GetString("GFW", resourceCulture);
            }
        }
        
        public static string GFWShort {
            get {
                return ResourceManager.GetString("GFWShort", resourceCulture);
            }
        }
        
        public static string GFWTitle {
            get {
                return ResourceManager.GetString("GFWTitle", resourceCulture);
            }
        }
        
        public static string GI {
            get {
                return ResourceManager.GetString("GI", resourceCulture);
            }
        }
        
        public static string GIShort {
            get {
                return ResourceManager.GetString("GIShort", resourceCulture);
            }
        }
        
        public static string GITitle {
            get {
                return ResourceManager.GetString("GITitle", resourceCulture);
            }
        }
        
        public static string HBM {
            get {
                return ResourceManager.GetString("HBM", resourceCulture);
            }
        }
        
        public static string HBMShort {
            get {
                return ResourceManager.GetString("HBMShort", resourceCulture);
            }
        }
        
        public static string HBMTitle {
            get {
                return ResourceManager.GetString("HBMTitle", resourceCulture);
            }
        }
        
        public static string hdiFilter {
            get {
                return ResourceManager.GetString("hdiFilter", resourceCulture);
            }
        }
        
        public static string hdiLabel {
            get {
                return ResourceManager.GetString("hdiLabel", resourceCulture);
            }
        }
        
        public static string hdiSelectTitle {
            get {
                return ResourceManager.GetString("hdiSelectTitle", resourceCulture);
            }
        }
        
        public static string HM {
            get {
                return ResourceManager.GetString("HM", resourceCulture);
            }
        }
        
        public static string HMShort {
            get {
                return ResourceManager.GetString("HMShort", resourceCulture);
            }
        }
        
        public static string HMTitle {
            get {
                return ResourceManager.GetString("HMTitle", resourceCulture);
            }
        }
        
        public static string HRtP {
            get {
                return ResourceManager.GetString("HRtP", resourceCulture);
            }
        }
        
        public static string HRtPShort {
            get {
                return ResourceManager.GetString("HRtPShort", resourceCulture);
            }
        }
        
        public static string HRtPTitle {
            get {
                return ResourceManager.GetString("HRtPTitle", resourceCulture);
            }
        }
        
        public static string HSiFS {
            get {
                return ResourceManager.GetString("HSiFS", resourceCulture);
            }
        }
        
        public static string HSiFSShort {
            get {
                return ResourceManager.GetString("HSiFSShort", resourceCulture);
            }
        }
        
        public static string HSiFSTitle {
            get {
                return ResourceManager.GetString("HSiFSTitle", resourceCulture);
            }
        }
        
        public static string IaMP {
            get {
                return ResourceManager.GetString("IaMP", resourceCulture);
            }
        }
        
        public static string IaMPShort {
            get {
                return ResourceManager.GetString("IaMPShort", resourceCulture);
            }
        }
        
        public static string IaMPTitle {
            get {
                return ResourceManager.GetString("IaMPTitle", resourceCulture);
            }
        }
        
        public static string idColumn {
            get {
                return ResourceManager.GetString("idColumn", resourceCulture);
            }
        }
        
        public static string imageFilter {
            get {
                return ResourceManager.GetString("imageFilter", resourceCulture);
            }
        }
        
        public static string IN {
            get {
                return ResourceManager.GetString("IN", resourceCulture);
            }
        }
        
        public static string info {
            get {
                return ResourceManager.GetString("info", resourceCulture);
            }
        }
        
        public static string INShort {
            get {
                return ResourceManager.GetString("INShort", resourceCulture);
            }
        }
        
        public static string INTitle {
            get {
                return ResourceManager.GetString("INTitle", resourceCulture);
            }
        }
        
        public static string ISC {
            get {
                return ResourceManager.GetString("ISC", resourceCulture);
            }
        }
        
        public static string ISCShort {
            get {
                return ResourceManager.GetString("ISCShort", resourceCulture);
            }
        }
        
        public static string ISCTitle {
            get {
                return ResourceManager.GetString("ISCTitle", resourceCulture);
            }
        }
        
        public static string jpLabel {
            get {
                return ResourceManager.GetString("jpLabel", resourceCulture);
            }
        }
        
        public static string langLabel {
            get {
                return ResourceManager.GetString("langLabel", resourceCulture);
            }
        }
        
        public static string largeIconsToolStripMenuItem {
            get {
                return ResourceManager.GetString("largeIconsToolStripMenuItem", resourceCulture);
            }
        }
        
        public static string launch {
            get {
                return ResourceManager.GetString("launch", resourceCulture);
            }
        }
        
        public static string launcherSettings {
            get {
                return ResourceManager.GetString("launcherSettings", resourceCulture);
            }
        }
        
        public static string listToolStripMenuItem {
            get {
                return ResourceManager.GetString("listToolStripMenuItem", resourceCulture);
            }
        }
        
        public static string LLS {
            get {
                return ResourceManager.GetString("LLS", resourceCulture);
            }
        }
        
        public static string LLSShort {
            get {
                return ResourceManager.GetString("LLSShort", resourceCulture);
            }
        }
        
        public static string LLSTitle {
            get {
                return ResourceManager.GetString("LLSTitle", resourceCulture);
            }
        }
        
        public static string LoLK {
            get {
                return ResourceManager.GetString("LoLK", resourceCulture);
            }
        }
        
        public static string LoLKShort {
            get {
                return ResourceManager.GetString("LoLKShort", resourceCulture);
            }
        }
        
        public static string LoLKTitle {
            get {
                return ResourceManager.GetString("LoLKTitle", resourceCulture);
            }
        }
        
        public static string mainGroup {
            get {
                return ResourceManager.GetString("mainGroup", resourceCulture);
            }
        }
        
        public static string minimizeToTray {
            get {
                return ResourceManager.GetString("minimizeToTray", resourceCulture);
            }
        }
        
        public static string MoF {
            get {
                return ResourceManager.GetString("MoF", resourceCulture);
            }
        }
        
        public static string MoFShort {
            get {
                return ResourceManager.GetString("MoFShort", resourceCulture);
            }
        }
        
        public static string MoFTitle {
            get {
                return ResourceManager.GetString("MoFTitle", resourceCulture);
            }
        }
        
        public static string MS {
            get {
                return ResourceManager.GetString("MS", resourceCulture);
            }
        }
        
        public static string MSShort {
            get {
                return ResourceManager.GetString("MSShort", resourceCulture);
            }
        }
        
        public static string MSTitle {
            get {
                return ResourceManager.GetString("MSTitle", resourceCulture);
            }
        }
        
        public static string newCategoryToolStripMenuItem {
            get {
                return ResourceManager.GetString("newCategoryToolStripMenuItem", resourceCulture);
            }
        }
        
        public static string np2Label {
            get {
                return ResourceManager.GetString("np2Label", resourceCulture);
            }
        }
        
        public static string np2SelectTitle {
            get {
                return ResourceManager.GetString("np2SelectTitle", resourceCulture);
            }
        }
        
        public static string openAppdata {
            get {
                return ResourceManager.GetString("openAppdata", resourceCulture);
            }
        }
        
        public static string openFolder {
            get {
                return ResourceManager.GetString("openFolder", resourceCulture);
            }
        }
        
        public static string openFolderToolStripMenuItem {
            get {
                return ResourceManager.GetString("openFolderToolStripMenuItem", resourceCulture);
            }
        }
        
        public static string openNP2Folder {
            get {
                return ResourceManager.GetString("openNP2Folder", resourceCulture);
            }
        }
        
        public static string openReplays {
            get {
                return ResourceManager.GetString("openReplays", resourceCulture);
            }
        }
        
        public static string openvpatch {
            get {
                return ResourceManager.GetString("openvpatch", resourceCulture);
            }
        }
        
        public static string openWithApplocaleToolStripMenuItem {
            get {
                return ResourceManager.GetString("openWithApplocaleToolStripMenuItem", resourceCulture);
            }
        }
        
        public static string patchColumn {
            get {
                return ResourceManager.GetString("patchColumn", resourceCulture);
            }
        }
        
        public static string patchGroup {
            get {
                return ResourceManager.GetString("patchGroup", resourceCulture);
            }
        }
        
        public static string pathColumn {
            get {
                return ResourceManager.GetString("pathColumn", resourceCulture);
            }
        }
        
        public static string pc98Group {
            get {
                return ResourceManager.GetString("pc98Group", resourceCulture);
            }
        }
        
        public static string pc98Settings {
            get {
                return ResourceManager.GetString("pc98Settings", resourceCulture);
            }
        }
        
        public static string PCB {
            get {
                return ResourceManager.GetString("PCB", resourceCulture);
            }
        }
        
        public static string PCBShort {
            get {
                return ResourceManager.GetString("PCBShort", resourceCulture);
            }
        }
        
        public static string PCBTitle {
            get {
                return ResourceManager.GetString("PCBTitle", resourceCulture);
            }
        }
        
        public static string playRandomToolStripMenuItem {
            get {
                return ResourceManager.GetString("playRandomToolStripMenuItem", resourceCulture);
            }
        }
        
        public static string PoDD {
            get {
                return ResourceManager.GetString("PoDD", resourceCulture);
            }
        }
        
        public static string PoDDShort {
            get {
                return ResourceManager.GetString("PoDDShort", resourceCulture);
            }
        }
        
        public static string PoDDTitle {
            get {
                return ResourceManager.GetString("PoDDTitle", resourceCulture);
            }
        }
        
        public static string PoFV {
            get {
                return ResourceManager.GetString("PoFV", resourceCulture);
            }
        }
        
        public static string PoFVShort {
            get {
                return ResourceManager.GetString("PoFVShort", resourceCulture);
            }
        }
        
        public static string PoFVTitle {
            get {
                return ResourceManager.GetString("PoFVTitle", resourceCulture);
            }
        }
        
        public static string Random {
            get {
                return ResourceManager.GetString("Random", resourceCulture);
            }
        }
        
        public static string randomAll {
            get {
                return ResourceManager.GetString("randomAll", resourceCulture);
            }
        }
        
        public static string randomLabel {
            get {
                return ResourceManager.GetString("randomLabel", resourceCulture);
            }
        }
        
        public static string randomNone {
            get {
                return ResourceManager.GetString("randomNone", resourceCulture);
            }
        }
        
        public static string randomSettings {
            get {
                return ResourceManager.GetString("randomSettings", resourceCulture);
            }
        }
        
        public static string RandomTitle {
            get {
                return ResourceManager.GetString("RandomTitle", resourceCulture);
            }
        }
        
        public static string renameCategoryToolStripMenuItem {
            get {
                return ResourceManager.GetString("renameCategoryToolStripMenuItem", resourceCulture);
            }
        }
        
        public static string renameToolStripMenuItem {
            get {
                return ResourceManager.GetString("renameToolStripMenuItem", resourceCulture);
            }
        }
        
        public static string replayDownload {
            get {
                return ResourceManager.GetString("replayDownload", resourceCulture);
            }
        }
        
        public static string replayDownloadTitle {
            get {
                return ResourceManager.GetString("replayDownloadTitle", resourceCulture);
            }
        }
        
        public static string replayFilter {
            get {
                return ResourceManager.GetString("replayFilter", resourceCulture);
            }
        }
        
        public static string replayFull {
            get {
                return ResourceManager.GetString("replayFull", resourceCulture);
            }
        }
        
        public static string replays {
            get {
                return ResourceManager.GetString("replays", resourceCulture);
            }
        }
        
        public static string SA {
            get {
                return ResourceManager.GetString("SA", resourceCulture);
            }
        }
        
        public static string SAShort {
            get {
                return ResourceManager.GetString("SAShort", resourceCulture);
            }
        }
        
        public static string SATitle {
            get {
                return ResourceManager.GetString("SATitle", resourceCulture);
            }
        }
        
        public static string selectedPatches {
            get {
                return ResourceManager.GetString("selectedPatches", resourceCulture);
            }
        }
        
        public static string settings {
            get {
                return ResourceManager.GetString("settings", resourceCulture);
            }
        }
        
        public static string showTray {
            get {
                return ResourceManager.GetString("showTray", resourceCulture);
            }
        }
        
        public static string smallIconsToolStripMenuItem {
            get {
                return ResourceManager.GetString("smallIconsToolStripMenuItem", resourceCulture);
            }
        }
        
        public static string SoEW {
            get {
                return ResourceManager.GetString("SoEW", resourceCulture);
            }
        }
        
        public static string SoEWShort {
            get {
                return ResourceManager.GetString("SoEWShort", resourceCulture);
            }
        }
        
        public static string SoEWTitle {
            get {
                return ResourceManager.GetString("SoEWTitle", resourceCulture);
            }
        }
        
        public static string sortToolStripMenuItem {
            get {
                return ResourceManager.GetString("sortToolStripMenuItem", resourceCulture);
            }
        }
        
        public static string spinoffGroup {
            get {
                return ResourceManager.GetString("spinoffGroup", resourceCulture);
            }
        }
        
        public static string StB {
            get {
                return ResourceManager.GetString("StB", resourceCulture);
            }
        }
        
        public static string StBShort {
            get {
                return ResourceManager.GetString("StBShort", resourceCulture);
            }
        }
        
        public static string StBTitle {
            get {
                return ResourceManager.GetString("StBTitle", resourceCulture);
            }
        }
        
        public static string SWR {
            get {
                return ResourceManager.GetString("SWR", resourceCulture);
            }
        }
        
        public static string SWRShort {
            get {
                return ResourceManager.GetString("SWRShort", resourceCulture);
            }
        }
        
        public static string SWRTitle {
            get {
                return ResourceManager.GetString("SWRTitle", resourceCulture);
            }
        }
        
        public static string tasofroGroup {
            get {
                return ResourceManager.GetString("tasofroGroup", resourceCulture);
            }
        }
        
        public static string TD {
            get {
                return ResourceManager.GetString("TD", resourceCulture);
            }
        }
        
        public static string TDShort {
            get {
                return ResourceManager.GetString("TDShort", resourceCulture);
            }
        }
        
        public static string TDTitle {
            get {
                return ResourceManager.GetString("TDTitle", resourceCulture);
            }
        }
        
        public static string textToolStripMenuItem {
            get {
                return ResourceManager.GetString("textToolStripMenuItem", resourceCulture);
            }
        }
        
        public static string thcrapTitle {
            get {
                return ResourceManager.GetString("thcrapTitle", resourceCulture);
            }
        }
        
        public static string tileToolStripMenuItem {
            get {
                return ResourceManager.GetString("tileToolStripMenuItem", resourceCulture);
            }
        }
        
        public static string Title {
            get {
                return ResourceManager.GetString("Title", resourceCulture);
            }
        }
        
        public static string titleColumn {
            get {
                return ResourceManager.GetString("titleColumn", resourceCulture);
            }
        }
        
        public static string trayExit {
            get {
                return ResourceManager.GetString("trayExit", resourceCulture);
            }
        }
        
        public static string trayOpen {
            get {
                return ResourceManager.GetString("trayOpen", resourceCulture);
            }
        }
        
        public static string trayRandom {
            get {
                return ResourceManager.GetString("trayRandom", resourceCulture);
            }
        }
        
        public static string UDoALG {
            get {
                return ResourceManager.GetString("UDoALG", resourceCulture);
            }
        }
        
        public static string UDoALGShort {
            get {
                return ResourceManager.GetString("UDoALGShort", resourceCulture);
            }
        }
        
        public static string UDoALGTitle {
            get {
                return ResourceManager.GetString("UDoALGTitle", resourceCulture);
            }
        }
        
        public static string UFO {
            get {
                return ResourceManager.GetString("UFO", resourceCulture);
            }
        }
        
        public static string UFOShort {
            get {
                return ResourceManager.GetString("UFOShort", resourceCulture);
            }
        }
        
        public static string UFOTitle {
            get {
                return ResourceManager.GetString("UFOTitle", resourceCulture);
            }
        }
        
        public static string ULiL {
            get {
                return ResourceManager.GetString("ULiL", resourceCulture);
            }
        }
        
        public static string ULiLShort {
            get {
                return ResourceManager.GetString("ULiLShort", resourceCulture);
            }
        }
        
        public static string ULiLTitle {
            get {
                return ResourceManager.GetString("ULiLTitle", resourceCulture);
            }
        }
        
        public static string UM {
            get {
                return ResourceManager.GetString("UM", resourceCulture);
            }
        }
        
        public static string UMShort {
            get {
                return ResourceManager.GetString("UMShort", resourceCulture);
            }
        }
        
        public static string UMTitle {
            get {
                return ResourceManager.GetString("UMTitle", resourceCulture);
            }
        }
        
        public static string UoNL {
            get {
                return ResourceManager.GetString("UoNL", resourceCulture);
            }
        }
        
        public static string UoNLShort {
            get {
                return ResourceManager.GetString("UoNLShort", resourceCulture);
            }
        }
        
        public static string UoNLTitle {
            get {
                return ResourceManager.GetString("UoNLTitle", resourceCulture);
            }
        }
        
        public static string useApplocale {
            get {
                return ResourceManager.GetString("useApplocale", resourceCulture);
            }
        }
        
        public static string VD {
            get {
                return ResourceManager.GetString("VD", resourceCulture);
            }
        }
        
        public static string VDShort {
            get {
                return ResourceManager.GetString("VDShort", resourceCulture);
            }
        }
        
        public static string VDTitle {
            get {
                return ResourceManager.GetString("VDTitle", resourceCulture);
            }
        }
        
        public static string viewToolStripMenuItem {
            get {
                return ResourceManager.GetString("viewToolStripMenuItem", resourceCulture);
            }
        }
        
        public static string WBaWC {
            get {
                return ResourceManager.GetString("WBaWC", resourceCulture);
            }
        }
        
        public static string WBaWCShort {
            get {
                return ResourceManager.GetString("WBaWCShort", resourceCulture);
            }
        }
        
        public static string WBaWCTitle {
            get {
                return ResourceManager.GetString("WBaWCTitle", resourceCulture);
            }
        }
        
        public static string windowsSettings {
            get {
                return ResourceManager.GetString("windowsSettings", resourceCulture);
            }
        }
    }
}
