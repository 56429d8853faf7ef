using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace AlnoLin.WinControls
    {
    //=====================================================================================
    //             ToolBarTable (Μενού Εργαλεία Πίνακα) Επεκταμένο Από Το ToolStrip
    //=====================================================================================
    [ToolboxBitmap(@"E:\DotNet\MsNet_4_0\C#_Prgs\Libraries\WindowsForms\Controls\ToolBarTable\ToolStrip.Ico")]
    public class ToolBarTable : ToolStrip
        {
        // Enum Solbetor_AcceptKeys για προσάρτηση Keys Bottoms στις σειρές εντολών μενού shortcut.
        private enum Solbetor_AcceptKeys : int
            {
            /// <summary>
            /// These values equal the ShortcutKeys of the menu items and the cases in
            /// Solbetor_ProcessKey. Keep all three in step when a key changes.
            /// </summary>
            AddNew = (int)System.Windows.Forms.Keys.F2,
            /// <summary>
            /// Edit and Save take the next plain function keys after AddNew's F2.
            /// </summary>
            Edit   = (int)System.Windows.Forms.Keys.F3,
            Save   = (int)System.Windows.Forms.Keys.F4,
            /// <summary>
            /// Keys is a flags enum, so Shift | F9 gives a value distinct from Delete's plain F9.
            /// Solbetor_ProcessKey builds the same kind of combined value from the pressed key.
            /// </summary>
            Undo   = (int)(System.Windows.Forms.Keys.Shift | System.Windows.Forms.Keys.F9),
            /// <summary>
            /// Delete uses plain F9 and Undo uses Shift+F9, so the modifier alone tells the two
            /// commands apart.
            /// </summary>
            Delete = (int)System.Windows.Forms.Keys.F9,
            /// <summary>
            /// The four move commands take F5 to F8 in order: first, previous, next, last.
            /// </summary>
            MoveFirst    = (int)System.Windows.Forms.Keys.F5,
            MovePrevious = (int)System.Windows.Forms.Keys.F6,
            MoveNext = (int)System.Windows.Forms.Keys.F7,
            MoveLast = (int)System.Windows.Forms.Keys.F8,
            /// <summary>
            /// F11 is shared by three commands: plain for Find, Alt for Filter, Shift for
            /// FilterBounds.
            /// </summary>
            Find   = (int)System.Windows.Forms.Keys.F11,
            /// <summary>
            /// Alt | F11 and Shift | F11 combine different modifier bits with F11, so none of the
            /// three F11 values collide.
            /// </summary>
            Filter = (int)(System.Windows.Forms.Keys.Alt   | System.Windows.Forms.Keys.F11),
            FilterBounds = (int)(System.Windows.Forms.Keys.Shift | System.Windows.Forms.Keys.F11),
            /// <summary>
            /// Refresh uses plain F12.
            /// </summary>
            Refresh = (int)System.Windows.Forms.Keys.F12
            }

        //=================================================================================
        // Private Fields.
        //=================================================================================
        private ControlState m_Solbetor_ControlState;
        /// <summary>
        /// Container that owns cms_ToolBarTable, which is created with it in InitializeComponent.
        /// Dispose releases it.
        /// </summary>
        private IContainer components;
        /// <summary>
        /// Toolbar buttons. The code finds them in Items by their Name strings ("tsb_..."), so
        /// renaming a button's Name breaks state handling and dispatch even though this field still
        /// compiles.
        /// </summary>
        private ToolStripButton tsb_AddNew;
        private ToolStripButton tsb_Edit;
        private ToolStripButton tsb_Save;
        private ToolStripButton tsb_Undo;
        private ToolStripButton tsb_Delete;
        private ToolStripButton tsb_MoveFirst;
        private ToolStripButton tsb_MovePrevious;
        private ToolStripButton tsb_MoveNext;
        private ToolStripButton tsb_MoveLast;
        private ToolStripButton tsb_Find;
        private ToolStripButton tsb_Filter;
        private ToolStripButton tsb_FilterBounds;
        private ToolStripButton tsb_Refresh;
        private ToolStripButton tsb_Exit;
        /// <summary>
        /// Toolbar separators. Their names have no case in Solbetor_ActionChoice, so a click on one
        /// does nothing.
        /// </summary>
        private ToolStripSeparator tsb_Sep0;
        private ToolStripSeparator tsb_Sep1;
        private ToolStripSeparator tsb_Sep2;
        private ToolStripSeparator tsb_Sep3;
        private ToolStripSeparator tsb_Sep4;
        /// <summary>
        /// Context menu assigned to this.ContextMenuStrip. Its ItemClicked is routed to the same
        /// handler as the toolbar's own ItemClicked.
        /// </summary>
        private ContextMenuStrip cms_ToolBarTable;
        /// <summary>
        /// Menu items. Each is paired with the button whose Name differs only by the "smi_" prefix
        /// in place of "tsb_"; that pairing drives both enable syncing and dispatch.
        /// </summary>
        private ToolStripMenuItem smi_AddNew;
        private ToolStripMenuItem smi_Edit;
        private ToolStripMenuItem smi_Save;
        private ToolStripMenuItem smi_Undo;
        private ToolStripMenuItem smi_Delete;
        private ToolStripMenuItem smi_MoveFirst;
        private ToolStripMenuItem smi_MovePrevious;
        private ToolStripMenuItem smi_MoveNext;
        private ToolStripMenuItem smi_MoveLast;
        private ToolStripMenuItem smi_Find;
        private ToolStripMenuItem smi_Filter;
        private ToolStripMenuItem smi_FilterBounds;
        private ToolStripMenuItem smi_Refresh;
        private ToolStripMenuItem smi_Exit;
        /// <summary>
        /// Menu separators, in the same positions as the toolbar separators.
        /// </summary>
        private ToolStripSeparator smi_Sep0;
        private ToolStripSeparator smi_Sep1;
        private ToolStripSeparator smi_Sep2;
        private ToolStripSeparator smi_Sep3;
        private ToolStripSeparator smi_Sep4;
        //=================================================================================
        // Constructor.
        //=================================================================================
        /// <summary>
        /// Βασικός constructor της ToolBarTable.
        /// </summary>
        public ToolBarTable()
            : base()
            {
            // Κλήση της InitializeComponent().
            // ================================
            InitializeComponent();

            // Ορισμός των μεθόδων συμβάντων των αντικειμένων της.
            // ======================================================
            Solbetor_SetItemEvents();
            }//End of Constructor.

        /// <summary>
        /// Hooks the buttons first and sets the state afterwards. Setting View then changes button
        /// Enabled flags through handlers that are already attached, so the paired menu items pick
        /// up the same flags.
        /// </summary>
        private void Solbetor_SetItemEvents()
            {
            // Ορισμός της EnabledChanged όπου απαιτείται.
            // ===========================================
            tsb_AddNew.EnabledChanged        += new EventHandler(Button_EnabledChanged);
            // Only the tsb_ buttons are hooked, not the separators. The menu items are never
            // hooked, so syncing runs one way only, from button to menu.
            tsb_Edit.EnabledChanged          += new EventHandler(Button_EnabledChanged);
            tsb_Save.EnabledChanged          += new EventHandler(Button_EnabledChanged);
            tsb_Undo.EnabledChanged          += new EventHandler(Button_EnabledChanged);
            tsb_Delete.EnabledChanged        += new EventHandler(Button_EnabledChanged);
            tsb_MoveFirst.EnabledChanged     += new EventHandler(Button_EnabledChanged);
            tsb_MovePrevious.EnabledChanged  += new EventHandler(Button_EnabledChanged);
            tsb_MoveNext.EnabledChanged      += new EventHandler(Button_EnabledChanged);
            tsb_MoveLast.EnabledChanged      += new EventHandler(Button_EnabledChanged);
            tsb_Find.EnabledChanged          += new EventHandler(Button_EnabledChanged);
            tsb_Filter.EnabledChanged        += new EventHandler(Button_EnabledChanged);
            tsb_FilterBounds.EnabledChanged  += new EventHandler(Button_EnabledChanged);
            tsb_Refresh.EnabledChanged       += new EventHandler(Button_EnabledChanged);
            // Exit is hooked as well. Every state enables it, so its menu item only follows
            // changes made to the button from outside this class.
            tsb_Exit.EnabledChanged          += new EventHandler(Button_EnabledChanged);

            // Ορισμός της κατάστασης εμφάνισης των κουμπιών.
            // ==============================================
            Solbetor_ControlState = ControlState.View;

            }// End of Solbetor_SetItemEvents().

        #region Solbetor Εντολές παρουσίασης της κατάστασης των κουμπιών και του μενού

        /// <summary>
        /// Sets every one of the fourteen buttons in each case, so the result never depends on the
        /// previous state. The stored state is updated after the buttons and the event is raised
        /// last. Example: from View, AddNew disables all buttons but Save, Undo and Exit, stores
        /// AddNew and raises ControlStateChanged once. Calling it again with AddNew re-applies the
        /// same flags and raises nothing.
        /// </summary>
        private void Solbetor_SetControlViewState(ControlState pm_CtrlState)
            {
            // Each case sets the buttons through their names, so a button with no matching Name is
            // skipped without error.
            switch (pm_CtrlState)
                {
                // NotResponse blocks every command; only Exit remains usable.
                case ControlState.NotResponse :
                    Solbetor_SetButtonEnableIfExist("tsb_AddNew", false);
                    Solbetor_SetButtonEnableIfExist("tsb_Edit", false);
                    Solbetor_SetButtonEnableIfExist("tsb_Save", false);
                    Solbetor_SetButtonEnableIfExist("tsb_Undo", false);
                    Solbetor_SetButtonEnableIfExist("tsb_Delete", false);
                    Solbetor_SetButtonEnableIfExist("tsb_MoveFirst", false);
                    Solbetor_SetButtonEnableIfExist("tsb_MovePrevious", false);
                    Solbetor_SetButtonEnableIfExist("tsb_MoveNext", false);
                    Solbetor_SetButtonEnableIfExist("tsb_MoveLast", false);
                    Solbetor_SetButtonEnableIfExist("tsb_Find", false);
                    Solbetor_SetButtonEnableIfExist("tsb_Filter", false);
                    Solbetor_SetButtonEnableIfExist("tsb_FilterBounds", false);
                    Solbetor_SetButtonEnableIfExist("tsb_Refresh", false);
                        // Exit is enabled in every branch, so the user can always leave whatever
                        // the state.
                        Solbetor_SetButtonEnableIfExist("tsb_Exit", true);

                    // Εδώ γίνεται το πραγματικό Set του Solbetor_ControlState.
                    // ===================================================
                    if (m_Solbetor_ControlState != ControlState.NotResponse)
                        {
                        // The field is written before the event is raised, so handlers that read
                        // Solbetor_ControlState see the new value.
                        m_Solbetor_ControlState = ControlState.NotResponse;
                        // Skipped when the state is unchanged, so repeated sets with the same
                        // value do not re-raise ControlStateChanged.
                        OnControlStateChanged(); // Παραγωγή του EvControlStateChanged
                        }
                    break;

                // AddNew and Edit produce the same button layout and differ only in the state
                // value stored and reported.
                case ControlState.AddNew:
                    Solbetor_SetButtonEnableIfExist("tsb_AddNew", false);
                    Solbetor_SetButtonEnableIfExist("tsb_Edit", false);
                    // Save and Undo are the only record commands usable while a record is being
                    // added or edited.
                    Solbetor_SetButtonEnableIfExist("tsb_Save", true);
                    Solbetor_SetButtonEnableIfExist("tsb_Undo", true);
                    Solbetor_SetButtonEnableIfExist("tsb_Delete", false);
                    Solbetor_SetButtonEnableIfExist("tsb_MoveFirst", false);
                    Solbetor_SetButtonEnableIfExist("tsb_MovePrevious", false);
                    Solbetor_SetButtonEnableIfExist("tsb_MoveNext", false);
                    Solbetor_SetButtonEnableIfExist("tsb_MoveLast", false);
                    Solbetor_SetButtonEnableIfExist("tsb_Find", false);
                    Solbetor_SetButtonEnableIfExist("tsb_Filter", false);
                    Solbetor_SetButtonEnableIfExist("tsb_FilterBounds", false);
                    Solbetor_SetButtonEnableIfExist("tsb_Refresh", false);
                    Solbetor_SetButtonEnableIfExist("tsb_Exit", true);

                    // Εδώ γίνεται το πραγματικό Set του Solbetor_ControlState.
                    // ===================================================
                    if (m_Solbetor_ControlState != ControlState.AddNew)
                        {
                        m_Solbetor_ControlState = ControlState.AddNew;
                        OnControlStateChanged(); // Παραγωγή του EvControlStateChanged
                        }
                    break;

                // Same layout as AddNew; only Save, Undo and Exit stay enabled.
                case ControlState.Edit:
                    Solbetor_SetButtonEnableIfExist("tsb_AddNew", false);
                    Solbetor_SetButtonEnableIfExist("tsb_Edit", false);
                    Solbetor_SetButtonEnableIfExist("tsb_Save", true);
                    Solbetor_SetButtonEnableIfExist("tsb_Undo", true);
                    Solbetor_SetButtonEnableIfExist("tsb_Delete", false);
                    Solbetor_SetButtonEnableIfExist("tsb_MoveFirst", false);
                    Solbetor_SetButtonEnableIfExist("tsb_MovePrevious", false);
                    Solbetor_SetButtonEnableIfExist("tsb_MoveNext", false);
                    Solbetor_SetButtonEnableIfExist("tsb_MoveLast", false);
                    Solbetor_SetButtonEnableIfExist("tsb_Find", false);
                    Solbetor_SetButtonEnableIfExist("tsb_Filter", false);
                    Solbetor_SetButtonEnableIfExist("tsb_FilterBounds", false);
                    Solbetor_SetButtonEnableIfExist("tsb_Refresh", false);
                    Solbetor_SetButtonEnableIfExist("tsb_Exit", true);

                    // Εδώ γίνεται το πραγματικό Set του Solbetor_ControlState.
                    // ===================================================
                    if (m_Solbetor_ControlState != ControlState.Edit)
                        {
                        m_Solbetor_ControlState = ControlState.Edit;
                        OnControlStateChanged(); // Παραγωγή του EvControlStateChanged
                        }
                    break;

                // Delete is a transient state that OnDelete sets while its handler runs. It
                // disables everything but Exit, so other commands are ignored during the delete
                // handler.
                case ControlState.Delete:
                    Solbetor_SetButtonEnableIfExist("tsb_AddNew", false);
                    Solbetor_SetButtonEnableIfExist("tsb_Edit", false);
                    Solbetor_SetButtonEnableIfExist("tsb_Save", false);
                    Solbetor_SetButtonEnableIfExist("tsb_Undo", false);
                    Solbetor_SetButtonEnableIfExist("tsb_Delete", false);
                    Solbetor_SetButtonEnableIfExist("tsb_MoveFirst", false);
                    Solbetor_SetButtonEnableIfExist("tsb_MovePrevious", false);
                    Solbetor_SetButtonEnableIfExist("tsb_MoveNext", false);
                    Solbetor_SetButtonEnableIfExist("tsb_MoveLast", false);
                    Solbetor_SetButtonEnableIfExist("tsb_Find", false);
                    Solbetor_SetButtonEnableIfExist("tsb_Filter", false);
                    Solbetor_SetButtonEnableIfExist("tsb_FilterBounds", false);
                    Solbetor_SetButtonEnableIfExist("tsb_Refresh", false);
                    Solbetor_SetButtonEnableIfExist("tsb_Exit", true);

                    // Εδώ γίνεται το πραγματικό Set του Solbetor_ControlState.
                    // ===================================================
                    if (m_Solbetor_ControlState != ControlState.Delete)
                        {
                        m_Solbetor_ControlState = ControlState.Delete;
                        OnControlStateChanged(); // Παραγωγή του EvControlStateChanged
                        }
                    break;

                // Handles View and any other ControlState value. Whatever the value passed in, the
                // field ends up holding View.
                default:
                    Solbetor_SetButtonEnableIfExist("tsb_AddNew", true);
                    Solbetor_SetButtonEnableIfExist("tsb_Edit", true);
                    Solbetor_SetButtonEnableIfExist("tsb_Save", false);
                    Solbetor_SetButtonEnableIfExist("tsb_Undo", false);
                    // Delete is enabled only in the browsing layout, together with AddNew, Edit,
                    // moves, find, filters and refresh. Any button that Solbetor_UserRecordAccess
                    // had disabled is enabled again here.
                    Solbetor_SetButtonEnableIfExist("tsb_Delete", true);
                    Solbetor_SetButtonEnableIfExist("tsb_MoveFirst", true);
                    Solbetor_SetButtonEnableIfExist("tsb_MovePrevious", true);
                    Solbetor_SetButtonEnableIfExist("tsb_MoveNext", true);
                    Solbetor_SetButtonEnableIfExist("tsb_MoveLast", true);
                    Solbetor_SetButtonEnableIfExist("tsb_Find", true);
                    Solbetor_SetButtonEnableIfExist("tsb_Filter", true);
                    Solbetor_SetButtonEnableIfExist("tsb_FilterBounds", true);
                    Solbetor_SetButtonEnableIfExist("tsb_Refresh", true);
                    Solbetor_SetButtonEnableIfExist("tsb_Exit", true);

                    // Εδώ γίνεται το πραγματικό Set του Solbetor_ControlState.
                    // ===================================================
                    if (m_Solbetor_ControlState != ControlState.View)
                        {
                        // A call with any value not listed above also stores View, and raises the
                        // event only if the stored state was not already View.
                        m_Solbetor_ControlState = ControlState.View;
                        OnControlStateChanged(); // Παραγωγή του EvControlStateChanged
                        }
                    break;
                }//End of Switch.
            }// End of Solbetor_SetControlViewState().

        /// <summary>
        /// Looks up the toolbar item by Name. A name that is missing is ignored. A real change of
        /// Enabled raises EnabledChanged, and Button_EnabledChanged then copies the flag to the
        /// menu item.
        /// </summary>
        private void Solbetor_SetButtonEnableIfExist(string pm_ButtonName, bool pm_Enabled)
            {
            // ContainsKey and the string indexer match items by their Name property.
            if (this.Items.ContainsKey(pm_ButtonName))
                {
                // Assigning the value the item already has raises no EnabledChanged, so the menu
                // item is touched only on real changes.
                this.Items[pm_ButtonName].Enabled = pm_Enabled;
                };
            }// End of Solbetor_SetButtonEnableIfExist().

        /// <summary>
        /// Works on whatever strip is currently in this.ContextMenuStrip, not on the
        /// cms_ToolBarTable field, so a replacement menu is synced only for its items with matching
        /// smi_ names.
        /// </summary>
        private void Solbetor_SetMenuEnableIfExist(string pm_MenuName, bool pm_Enabled)
            {
            // Menu items are optional: a missing name leaves nothing to sync and the call returns
            // quietly.
            if (this.ContextMenuStrip.Items.ContainsKey(pm_MenuName))
                {
                this.ContextMenuStrip.Items[pm_MenuName].Enabled = pm_Enabled;
                };
            }// End of Solbetor_SetMenuEnableIfExist().

        /// <summary>
        /// Derives the menu name from the button name and copies the button's current Enabled flag,
        /// e.g. "tsb_Save" at false disables "smi_Save".
        /// </summary>
        private void Solbetor_SetMenuEnableFromButton(string pm_ButtonName)
            {
            // A name that is not a toolbar item causes no menu change.
            if (this.Items.ContainsKey(pm_ButtonName))
                {
                // Replace swaps every "tsb_" in the name. The pairing depends on both sets of
                // names sharing the same suffix.
                string ls_MenuName = pm_ButtonName.Replace("tsb_", "smi_");
                Solbetor_SetMenuEnableIfExist(ls_MenuName, this.Items[pm_ButtonName].Enabled);
                };
            }// End of Solbetor_SetMenuEnableFromButton().

        #endregion

        /// <summary>
        /// Εκτέλεση της εντολής που αντιστοιχεί στο κουμπί ή στο μενού, εφόσον και τα δύο είναι ενεργά.
        /// </summary>
        private void Solbetor_ActionChoice(string pm_CtrlName)
            {
            // Both ids are built whichever prefix arrives. Example: "smi_Edit" gives ls_BtnID
            // "tsb_Edit" and ls_MenuID "smi_Edit" (unchanged); "tsb_Edit" gives "tsb_Edit" and
            // "smi_Edit".
            string ls_BtnID  = pm_CtrlName.Replace("smi_", "tsb_");
            // Used to check the menu twin of the command, since the command runs only when the
            // menu item is enabled too.
            string ls_MenuID = pm_CtrlName.Replace("tsb_", "smi_");
            // obj becomes the item that started the call and is passed on as the sender of the
            // public event.
            Object obj = null;

            // A toolbar name resolves to the button. Key presses pass smi_ names, which are not in
            // Items, so they resolve to the menu item and their events carry the menu item as
            // sender.
            if (   Items.ContainsKey(pm_CtrlName))
                   obj = Items[pm_CtrlName];

            else if (this.ContextMenuStrip.Items.ContainsKey(pm_CtrlName))
                   obj = this.ContextMenuStrip.Items[pm_CtrlName];

            // Names found in neither collection stop here without raising anything.
            if (obj == null) return;

            // Check if exist Item : They exist always.
            if (!Items.ContainsKey(ls_BtnID))            return;

            // Check for Enabled Item.
            if (!Items[ls_BtnID].Enabled)                return;

            // Check if exist ContextMenuStrip : They may  not exist.
            if (!this.ContextMenuStrip.Items.ContainsKey(ls_MenuID)) return;

            // Check for Enabled Item.
            if (!this.ContextMenuStrip.Items[ls_MenuID].Enabled)     return;

            // Dispatches on the button id, so a button click, a menu click and a key press for the
            // same command reach the same On... method. Names with no case, such as separators, do
            // nothing.
            switch (ls_BtnID)
                {
                case "tsb_AddNew":
                    OnAddNew(obj); break;
                case "tsb_Edit":
                    OnEdit(obj); break;
                case "tsb_Save":
                    OnSave(obj); break;
                case "tsb_Undo":
                    OnUndo(obj); break;
                case "tsb_Delete":
                    OnDelete(obj); break;
                case "tsb_MoveFirst":
                    OnMoveFirst(obj); break;
                case "tsb_MovePrevious":
                    OnMovePrevious(obj); break;
                case "tsb_MoveNext":
                    OnMoveNext(obj); break;
                case "tsb_MoveLast":
                    OnMoveLast(obj); break;
                case "tsb_Find":
                    OnFind(obj); break;
                case "tsb_Filter":
                    OnFilter(obj); break;
                case "tsb_FilterBounds":
                    OnFilterBounds(obj); break;
                case "tsb_Refresh":
                    OnRefresh(obj); break;
                case "tsb_Exit":
                    OnExit(obj); break;
                }// End of Switch.
            }// End of Solbetor_ActionChoice().


        /// <summary>
        /// <para>Επεξεργασία του πλήκτρου από το 'KeyDown' της Φόρμας. Επιστρέφει true
        /// όταν το πλήκτρο αντιστοιχεί σε εντολή της ToolBarTable.</para>
        /// </summary>
        public bool Solbetor_ProcessKey(KeyEventArgs e)
            {
            // Starts false, so any key without a command case is reported as not handled.
            bool lm_IsProcessed = false;

            // Combines modifier flags with the key code so a single switch value covers the
            // combination. Example: Shift held with F9 gives Keys.Shift | Keys.F9, which matches
            // Undo, while F9 alone matches Delete. Control | F2 matches no case and returns false.
            Keys ls_Modif_Key = e.Modifiers | e.KeyCode;

            // Only exact combinations match. Keys with extra modifiers (for example Ctrl+Shift+F9)
            // fall through to default.
            switch (ls_Modif_Key)
                {
                // Each mapped key sets the result to true before dispatching. The method therefore
                // reports the key as handled even when Solbetor_ActionChoice ignores it because
                // the command is disabled.
                case Keys.F2:
                    lm_IsProcessed = true;
                    // Passes the menu item's name, so dispatch also requires the menu item to
                    // exist and be enabled.
                    Solbetor_ActionChoice(smi_AddNew.Name);
                    break;

                case Keys.F3:
                    lm_IsProcessed = true;
                    Solbetor_ActionChoice(smi_Edit.Name);
                    break;

                case Keys.F4:
                    lm_IsProcessed = true;
                    Solbetor_ActionChoice(smi_Save.Name);
                    break;

                // Listed before plain F9. The order carries no weight, since switch cases on
                // distinct constant values are exact matches.
                case Keys.Shift | Keys.F9:
                    lm_IsProcessed = true;
                    Solbetor_ActionChoice(smi_Undo.Name);
                    break;
                // Plain F9 reaches Delete. In the browsing layout this runs OnDelete straight
                // away, with no confirmation step here.
                case Keys.F9:
                    lm_IsProcessed = true;
                    Solbetor_ActionChoice(smi_Delete.Name);
                    break;

                // The move keys only raise their events and never change the control state.
                case Keys.F5:
                    lm_IsProcessed = true;
                    Solbetor_ActionChoice(smi_MoveFirst.Name);
                    break;
                case Keys.F6:
                    lm_IsProcessed = true;
                    Solbetor_ActionChoice(smi_MovePrevious.Name);
                    break;
                case Keys.F7:
                    lm_IsProcessed = true;
                    Solbetor_ActionChoice(smi_MoveNext.Name);
                    break;
                case Keys.F8:
                    lm_IsProcessed = true;
                    Solbetor_ActionChoice(smi_MoveLast.Name);
                    break;

                // Find, Filter and FilterBounds share F11 and are told apart by the modifier bits.
                case Keys.F11:
                    lm_IsProcessed = true;
                    Solbetor_ActionChoice(smi_Find.Name);
                    break;
                case Keys.Alt | Keys.F11:
                    lm_IsProcessed = true;
                    Solbetor_ActionChoice(smi_Filter.Name);
                    break;
                case Keys.Shift | Keys.F11:
                    lm_IsProcessed = true;
                    Solbetor_ActionChoice(smi_FilterBounds.Name);
                    break;
                // Refresh raises ClickOnRefresh only; the state stays as it was.
                case Keys.F12:
                    lm_IsProcessed = true;
                    Solbetor_ActionChoice(smi_Refresh.Name);
                    break;

                // F10 and Shift+F10 are named here but return false exactly as default does,
                // leaving them to the host form.
                case Keys.F10:
                    lm_IsProcessed = false;
                    break;
                case Keys.Shift | Keys.F10:
                    lm_IsProcessed = false;
                    break;

                // Control | F4, the Exit menu shortcut, has no case and reaches default, so this
                // method returns false for it.
                default : break;
                }// End of Switch.

                // The host form can use this value to mark the key as handled in its KeyDown.
                return lm_IsProcessed;
            }// End of Solbetor_ProcessKey().
        //=================================================================================
       
        //---------------------------------------------------------------------------------
        // ControlState property
        /// <summary>
        /// Ιδιότητα : Καθορισμού / Επιστροφής της κατάστασης της ToolBarTable.
        /// Η επιλογή της κατάστασης οδηγεί στην αντίστοιχη ενεργοποίηση των εντολών.
        /// </summary>
        public ControlState Solbetor_ControlState
            {
            // Returns the last state stored by Solbetor_SetControlViewState.
            get { return this.m_Solbetor_ControlState; }
            // Setting the property does not assign the field directly. Every assignment goes
            // through Solbetor_SetControlViewState, which updates the buttons and raises
            // ControlStateChanged on a change.
            set { Solbetor_SetControlViewState(value); }
            } // End of ControlState property.
        //---------------------------------------------------------------------------------


        /// <summary>
        /// Ορίζει την ισχύ των δεδομένων των δικαιωμάτων του Χρήστη επί των Κουμπιών
        /// ενεργοποίησης αντίστοιχων εντολών.
        /// </summary>
        public void Solbetor_UserRecordAccess(bool pm_AllowInsert, bool pm_AllowEdit, bool pm_AllowDelete)
            {
            // Απενεργοποίηση του κουμπιού 'tsb_AddNew' όταν δεν επιτρέπεται η εισαγωγή.
            if (!pm_AllowInsert && Items.ContainsKey("tsb_AddNew") && Items["tsb_AddNew"].Enabled)
                Solbetor_SetButtonEnableIfExist("tsb_AddNew", false);

            // Απενεργοποίηση του κουμπιού 'tsb_Edit' όταν δεν επιτρέπεται η μεταβολή.
            if (!pm_AllowEdit && Items.ContainsKey("tsb_Edit") && Items["tsb_Edit"].Enabled)
                Solbetor_SetButtonEnableIfExist("tsb_Edit", false);

            // Απενεργοποίηση του κουμπιού 'tsb_Delete' όταν δεν επιτρέπεται η διαγραφή.
            if (!pm_AllowDelete && Items.ContainsKey("tsb_Delete") && Items["tsb_Delete"].Enabled)
                Solbetor_SetButtonEnableIfExist("tsb_Delete", false);

            }// End of Solbetor_UserRecordAccess.


        //---------------------------------------------------------------------------------
        // ControlStateChanged Event
        /// <summary>
        /// Set of  Event : EventHandler που προκαλείται από το Set του ControlState Property.
        /// </summary>
        [Description("Παράγεται όταν αλλάξει η κατάσταση παρουσίασης της ToolBar.")]
        public event EventHandler ControlStateChanged;
        /// <summary>
        /// Raised only from Solbetor_SetControlViewState, after the field holds the new state.
        /// </summary>
        private void OnControlStateChanged()
            {
            // EvControlStateChanged.
            // =====================
            if (this.ControlStateChanged != null)
                {
                // Runs synchronously with the toolbar as sender, so handlers finish before
                // Solbetor_SetControlViewState returns.
                this.ControlStateChanged(this, EventArgs.Empty);
                }//End of if : if (this.ControlStateChanged != null)
            } //End of OnControlStateChanged().
        //---------------------------------------------------------------------------------


        //---------------------------------------------------------------------------------
        // ClickOnAddNew Event
        /// <summary>
        /// Event : ClickOnAddNew που προκαλείται από το Click στο κουμπί ή στο μενού 'AddNew'.
        /// </summary>
        [Description("Παράγεται όταν ο χρήστης κάνει 'Click' στο κουμπί 'AddNew'.")]
        public event EventHandler ClickOnAddNew;
        /// <summary>
        /// Switches to AddNew before raising the event, so handlers already see the state and the
        /// toolbar in its editing layout.
        /// </summary>
        private void OnAddNew(Object sender)
            {
            // ClickOnAddNew.
            // ==============
            this.Solbetor_ControlState = ControlState.AddNew;


            // Ανίχνευση του Event.
            // ====================
            if (this.ClickOnAddNew != null)
                {
                // sender is the clicked button or menu item, or the menu item when the command
                // came from a key.
                this.ClickOnAddNew(sender, EventArgs.Empty);
                }//End of if : if (this.ClickOnAddNew != null)
            }//End of OnAddNew().
        //---------------------------------------------------------------------------------


        //---------------------------------------------------------------------------------
        // ClickOnEdit Event
        /// <summary>
        /// Event : ClickOnEdit που προκαλείται από το Click στο κουμπί ή στο μενού 'Edit'.
        /// </summary>
        [Description("Παράγεται όταν ο χρήστης κάνει 'Click' στο κουμπί 'Edit'.")]
        public event EventHandler ClickOnEdit;
        /// <summary>
        /// Like OnAddNew: the state becomes Edit before ClickOnEdit is raised.
        /// </summary>
        private void OnEdit(Object sender)
            {
            // ClickOnEdit.
            // ============
            this.Solbetor_ControlState = ControlState.Edit;


            // Ανίχνευση του Event.
            // ====================
            if (this.ClickOnEdit != null)
                {
                // Handlers run with only Save, Undo and Exit enabled.
                this.ClickOnEdit(sender, EventArgs.Empty);
                }//End of if : if (this.ClickOnEdit != null)
            }//End of OnEdit().
        //---------------------------------------------------------------------------------


        //---------------------------------------------------------------------------------
        // ClickOnSave Event
        /// <summary>
        /// Event : ClickOnSave που προκαλείται από το Click στο κουμπί ή στο μενού 'Save'.
        /// Οι έλεγχοι που μπορούν να γίνουν στο συμβάν OnSave, είναι για παράδειγμα αν υπάρχουν
        /// ελλιπή στοιχεία για OnSave όπως στοιχεία Grid και λοιπά. Αν η παράμετρος e.Cancel
        /// οριστεί σε TRUE, δεν γίνεται η μετάβαση στην κατάσταση : ControlState.View.
        /// </summary>
        [Description("Παράγεται όταν ο χρήστης κάνει 'Click' στο κουμπί 'Save', παρέχοντας την δυνατότητα να ακυρωθεί η μεταβολή στην νέα κατάσταση παρουσίασης.")]
        public event CancelEventHandler ClickOnSave;
        /// <summary>
        /// Raises the event first and changes the state only afterwards, so a handler can block the
        /// return to View. Example: a handler that finds missing input sets e.Cancel = true and the
        /// toolbar stays in AddNew or Edit.
        /// </summary>
        private void OnSave(Object sender)
            {
            // ClickOnSave.
            // ============


            // Ανίχνευση του Event.
            // ==========================
            CancelEventArgs e = new CancelEventArgs(false);
            // With no subscribers, Cancel keeps its initial false and the state goes straight to
            // View.
            if (this.ClickOnSave != null)
                {
                // All subscribers share the same CancelEventArgs, so the flag's final value after
                // the last handler decides the outcome.
                this.ClickOnSave(sender, e);
                }//End of if : if (this.ClickOnSave != null)


            // My default treatment...
            // =======================
              if (e.Cancel == false)
                 this.Solbetor_ControlState = ControlState.View;
            }//End of OnSave().
        //---------------------------------------------------------------------------------


        //---------------------------------------------------------------------------------
        // ClickOnUndo Event
        /// <summary>
        /// Event : ClickOnUndo που προκαλείται από το Click στο κουμπί ή στο μενού 'Undo'.
        /// </summary>
        [Description("Παράγεται όταν ο χρήστης κάνει 'Click' στο κουμπί 'Undo', παρέχοντας την δυνατότητα να ακυρωθεί η μεταβολή στην νέα κατάσταση παρουσίασης.")]
        public event CancelEventHandler ClickOnUndo;
        /// <summary>
        /// Follows the same cancelable pattern as OnSave: the event first, then View unless a
        /// handler cancels.
        /// </summary>
        private void OnUndo(Object sender)
            {
            // ClickOnUndo.
            // ============


            // Ανίχνευση του Event.
            // ==============================
            CancelEventArgs e = new CancelEventArgs(false);
            // With no subscribers the undo always returns the toolbar to View.
            if (this.ClickOnUndo != null)
                {
                // Setting e.Cancel keeps the editing state, so the user can still save or undo
                // again.
                this.ClickOnUndo(sender, e);
                }//End of if : if (this.ClickOnUndo != null)


            // My default treatment...
            // =======================
            if (e.Cancel == false)
                this.Solbetor_ControlState = ControlState.View;

            }//End of OnUndo().
        //---------------------------------------------------------------------------------


        //---------------------------------------------------------------------------------
        // ClickOnDelete Event
        /// <summary>
        /// Event : ClickOnDelete που προκαλείται από το Click στο κουμπί ή στο μενού 'Delete'.
        /// </summary>
        [Description("Παράγεται όταν ο χρήστης κάνει 'Click' στο κουμπί 'Delete'.")]
        public event EventHandler ClickOnDelete;
        /// <summary>
        /// Passes through the Delete state around the handler and then always returns to View, with
        /// no way to cancel. Starting from View, ControlStateChanged fires twice: once for Delete
        /// and once for View.
        /// </summary>
        private void OnDelete(Object sender)
            {
            // ClickOnDelete.
            // ==============
            this.Solbetor_ControlState = ControlState.Delete;


            // Ανίχνευση του Event.
            // ====================
            if (this.ClickOnDelete != null)
                {
                // While this runs, every command but Exit is disabled, so other clicks or keys
                // that reach Solbetor_ActionChoice are ignored.
                this.ClickOnDelete(sender, EventArgs.Empty);
                }//End of if : if (this.ClickOnDelete != null)


            // My default treatment...
            // =======================
            this.Solbetor_ControlState = ControlState.View;

            }//End of OnDelete().
        //---------------------------------------------------------------------------------


        //---------------------------------------------------------------------------------
        // ClickOnMoveFirst event
        /// <summary>
        /// Event : ClickOnMoveFirst που προκαλείται από το Click στο κουμπί ή στο μενού 'MoveFirst'.
        /// </summary>
        [Description("Παράγεται όταν ο χρήστης κάνει 'Click' στο κουμπί 'MoveFirst'.")]
        public event EventHandler ClickOnMoveFirst;
        /// <summary>
        /// The move commands only raise their events. Moving between records is up to the
        /// subscriber, and the state does not change.
        /// </summary>
        private void OnMoveFirst(Object sender)
            {
            // ClickOnMoveFirst
            // ================


            // Ανίχνευση του Event.
            // ====================
            if (this.ClickOnMoveFirst != null)
                {
                // sender is the button, or the menu item for menu clicks and F5.
                this.ClickOnMoveFirst(sender, EventArgs.Empty);
                }//End of if : if (this.ClickOnMoveFirst != null)

            }//End of OnMoveFirst().
        //---------------------------------------------------------------------------------


        //---------------------------------------------------------------------------------
        // ClickOnMovePrevious event
        /// <summary>
        /// Event : ClickOnMovePrevious που προκαλείται από το Click στο κουμπί ή στο μενού 'MovePrevious'.
        /// </summary>
        [Description("Παράγεται όταν ο χρήστης κάνει 'Click' στο κουμπί 'MovePrevious'.")]
        public event EventHandler ClickOnMovePrevious; 
        /// <summary>
        /// Raises ClickOnMovePrevious only; it is reachable only while the state enables
        /// tsb_MovePrevious.
        /// </summary>
        private void OnMovePrevious(Object sender)
            {
            // ClickOnMovePrevious
            // ===================


            // Ανίχνευση του Event.
            // ====================
            if (this.ClickOnMovePrevious != null)
                {
                // With no subscribers, the click or F6 has no effect.
                this.ClickOnMovePrevious(sender, EventArgs.Empty);
                }//End of if : if (this.ClickOnMovePrevious != null)

            }//End of OnMovePrevious().
        //---------------------------------------------------------------------------------


        //---------------------------------------------------------------------------------
        // ClickOnMoveNext event
        /// <summary>
        /// Event : ClickOnMoveNext που προκαλείται από το Click στο κουμπί ή στο μενού 'MoveNext'.
        /// </summary>
        [Description("Παράγεται όταν ο χρήστης κάνει 'Click' στο κουμπί 'MoveNext'.")]
        public event EventHandler ClickOnMoveNext;
        /// <summary>
        /// Raises ClickOnMoveNext only; the state and buttons stay unchanged.
        /// </summary>
        private void OnMoveNext(Object sender)
            {
            // ClickOnMoveNext
            // ================


            // Ανίχνευση του Event.
            // ====================
            if (this.ClickOnMoveNext != null)
                {
                // sender is the button, or the menu item for menu clicks and F7.
                this.ClickOnMoveNext(sender, EventArgs.Empty);
                }//End of if : if (this.ClickOnMoveNext != null)

            }//End of OnMoveNext().
        //---------------------------------------------------------------------------------


        //---------------------------------------------------------------------------------
        // ClickOnMoveLast event
        /// <summary>
        /// Event : ClickOnMoveLast που προκαλείται από το Click στο κουμπί ή στο μενού 'MoveLast'.
        /// </summary>
        [Description("Παράγεται όταν ο χρήστης κάνει 'Click' στο κουμπί 'MoveLast'.")]
        public event EventHandler ClickOnMoveLast;
        /// <summary>
        /// Raises ClickOnMoveLast only; it is reachable in the browsing layout.
        /// </summary>
        private void OnMoveLast(Object sender)
            {
            // ClickOnMoveLast
            // ================


            // Ανίχνευση του Event.
            // ====================
            if (this.ClickOnMoveLast != null)
                {
                // With no subscribers, the click or F8 has no effect.
                this.ClickOnMoveLast(sender, EventArgs.Empty);
                }//End of if : if (this.ClickOnMoveLast != null)

            }//End of OnMoveLast().
        //---------------------------------------------------------------------------------


        //---------------------------------------------------------------------------------
        // ClickOnFind event
        /// <summary>
        /// Event : ClickOnFind που προκαλείται από το Click στο κουμπί ή στο μενού 'Find'.
        /// </summary>
        [Description("Παράγεται όταν ο χρήστης κάνει 'Click' στο κουμπί 'Find'.")]
        public event EventHandler ClickOnFind;
        /// <summary>
        /// Find only raises its event. Any search dialog or state change belongs to the subscriber.
        /// </summary>
        private void OnFind(Object sender)
            {
            // ClickOnFind
            // ============


            // Ανίχνευση του Event.
            // ====================
            if (this.ClickOnFind != null)
                {
                // sender is the button, or the menu item for menu clicks and F11.
                this.ClickOnFind(sender, EventArgs.Empty);
                }//End of if : if (this.ClickOnFind != null)

            }//End of OnFind().
        //---------------------------------------------------------------------------------


        //---------------------------------------------------------------------------------
        // ClickOnFilter event
        /// <summary>
        /// Event : ClickOnFilter που προκαλείται από το Click στο κουμπί ή στο μενού 'Filter'.
        /// </summary>
        [Description("Παράγεται όταν ο χρήστης κάνει 'Click' στο κουμπί 'Filter'.")]
        public event EventHandler ClickOnFilter;
        
        /// <summary>
        /// Raises ClickOnFilter only, for the toolbar button, the menu item or Alt+F11.
        /// </summary>
        private void OnFilter(Object sender)
            {
            // ClickOnFilter
            // ==============


            // Ανίχνευση του Event.
            // ==================
            if (this.ClickOnFilter != null)
                {
                // The toolbar state stays as it was after the handler returns.
                this.ClickOnFilter(sender, EventArgs.Empty);
                }//End of if : if (this.ClickOnFilter != null)

            }//End of OnFilter().
        //---------------------------------------------------------------------------------


        //---------------------------------------------------------------------------------
        // ClickOnFilterBounds event
        /// <summary>
        /// Event : ClickOnFilterBounds που προκαλείται από το Click στο κουμπί ή στο μενού 'FilterBounds'.
        /// </summary>
        [Description("Παράγεται όταν ο χρήστης κάνει 'Click' στο κουμπί 'FilterBounds'.")]
        public event EventHandler ClickOnFilterBounds;
        /// <summary>
        /// Raises ClickOnFilterBounds only, for the toolbar button, the menu item or Shift+F11.
        /// </summary>
        private void OnFilterBounds(Object sender)
            {
            // ClickOnFilterBounds
            // ==============


            // Ανίχνευση του Event.
            // ==================
            if (this.ClickOnFilterBounds != null)
                {
                // With no subscribers, the command has no effect.
                this.ClickOnFilterBounds(sender, EventArgs.Empty);
                }//End of if : if (this.ClickOnFilterBounds != null)

            }//End of OnFilterBounds().
        //---------------------------------------------------------------------------------


        //---------------------------------------------------------------------------------
        // ClickOnRefresh event
        /// <summary>
        /// Event : ClickOnRefresh που προκαλείται από το Click στο κουμπί ή στο μενού 'Refresh'.
        /// </summary>
        [Description("Παράγεται όταν ο χρήστης κάνει 'Click' στο κουμπί 'Refresh'.")]
        public event EventHandler ClickOnRefresh;
        /// <summary>
        /// Refresh only raises its event; reloading the records is left to the subscriber.
        /// </summary>
        private void OnRefresh(Object sender)
            {
            // ClickOnRefresh
            // ==============


            // Ανίχνευση του Event.
            // ==================
            if (this.ClickOnRefresh != null)
                {
                // sender is the button, or the menu item for menu clicks and F12.
                this.ClickOnRefresh(sender, EventArgs.Empty);
                }//End of if : if (this.ClickOnRefresh != null)

            }//End of OnRefresh().
        //---------------------------------------------------------------------------------


        //---------------------------------------------------------------------------------
        // ClickOnExit event
        /// <summary>
        /// Event : ClickOnExit που προκαλείται από το Click στο κουμπί ή στο μενού 'Exit'.
        /// </summary>
        [Description("Παράγεται όταν ο χρήστης κάνει 'Click' στο κουμπί 'Exit'.")]
        public event EventHandler ClickOnExit;
        /// <summary>
        /// Raises ClickOnExit and nothing else. The toolbar closes nothing itself, so closing the
        /// form is up to the subscriber.
        /// </summary>
        private void OnExit (Object sender)
            {
            // ClickOnExit
            // ============

            // Ανίχνευση του Event.
            // ==================
            if (this.ClickOnExit != null)
                {
                // Since every state enables Exit, this event can be raised even in NotResponse and
                // Delete.
                this.ClickOnExit(sender, EventArgs.Empty);
                }//End of if : if (this.ClickOnExit != null)

            }//End of OnExit().
        //---------------------------------------------------------------------------------


        //---------------------------------------------------------------------------------
        // Κάθε Button takes EventsHandler for Click or ToolStripMenuItem
        /// <summary>
        /// Event handler για το Click στα κουμπιά της ToolBarTable ή στο μενού 'ContextMenuStrip'.
        /// </summary>
        private void ToolStripButtonOrMenuItem_Clicked(object sender, ToolStripItemClickedEventArgs e)
            {
            // Both the toolbar's and the context menu's ItemClicked come here. The clicked item's
            // Name prefix ("tsb_" or "smi_") tells Solbetor_ActionChoice where the click came
            // from.
            Solbetor_ActionChoice(e.ClickedItem.Name);

            }// End of ToolStripButtonOrMenuItem_Clicked().


        //---------------------------------------------------------------------------------
        // Event handler for Button_EnabledChanged
        /// <summary>
        /// Event handler του EnabledChanged των κουμπιών για συγχρονισμό του αντίστοιχου
        /// στοιχείου του μενού 'ContextMenuStrip'.
        /// </summary>
        private void Button_EnabledChanged(object sender, EventArgs e)
            {
            // Συγχρονισμός της ενεργοποίησης του μενού με το κουμπί.
            // =================================================
            Solbetor_SetMenuEnableFromButton(((ToolStripItem)sender).Name);

            }// End of Button_EnabledChanged().


        //---------------------------------------------------------------------------------
        // Για ολοκλήρωση κατά Dispose
        /// <summary>
		/// Χρησιμοποιήθηκαν πόροι.
		/// </summary>
		protected override void Dispose( bool disposing )
		    {
			// Managed resources are released only on an explicit Dispose, not from a finalizer.
			if( disposing )
			    {
				// components is null only if InitializeComponent never ran.
				if (components != null) 
				    {
					// Disposes the context menu created with this container.
					components.Dispose();
				    }
			    }
			// The base ToolStrip then disposes its own items and handle.
			base.Dispose( disposing );
		    }// End of Dispose().
        //---------------------------------------------------------------------------------

        
        #region Component Designer generated code
        
        /// <summary>
        /// Απαιτητή μέθοδος για την υποστήριξη του Designer - Μην τροποποιήσετε
        /// τα περιεχόμενα της μεθόδου αυτής με τον επεξεργαστή κώδικα.
        /// </summary>
        private void InitializeComponent()
            {
		    this.components = new System.ComponentModel.Container();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(ToolBarTable));
            this.tsb_AddNew = new System.Windows.Forms.ToolStripButton();
            this.tsb_Edit = new System.Windows.Forms.ToolStripButton();
            this.tsb_Save = new System.Windows.Forms.ToolStripButton();
            this.tsb_Sep0 = new System.Windows.Forms.ToolStripSeparator();
            this.tsb_Undo = new System.Windows.Forms.ToolStripButton();
            this.tsb_Delete = new System.Windows.Forms.ToolStripButton();
            this.tsb_Sep1 = new System.Windows.Forms.ToolStripSeparator();
            this.tsb_MoveFirst = new System.Windows.Forms.ToolStripButton();
            this.tsb_MovePrevious = new System.Windows.Forms.ToolStripButton();
            this.tsb_MoveNext = new System.Windows.Forms.ToolStripButton();
            this.tsb_MoveLast = new System.Windows.Forms.ToolStripButton();
            this.tsb_Sep2 = new System.Windows.Forms.ToolStripSeparator();
            this.tsb_Find = new System.Windows.Forms.ToolStripButton();
            this.tsb_Filter = new System.Windows.Forms.ToolStripButton();
            this.tsb_FilterBounds = new System.Windows.Forms.ToolStripButton();
            this.tsb_Sep3 = new System.Windows.Forms.ToolStripSeparator();
            this.tsb_Refresh = new System.Windows.Forms.ToolStripButton();
            this.tsb_Sep4 = new System.Windows.Forms.ToolStripSeparator();
            this.tsb_Exit = new System.Windows.Forms.ToolStripButton();
            this.cms_ToolBarTable = new System.Windows.Forms.ContextMenuStrip(this.components);
            this.smi_AddNew = new System.Windows.Forms.ToolStripMenuItem();
            this.smi_Edit = new System.Windows.Forms.ToolStripMenuItem();
            this.smi_Save = new System.Windows.Forms.ToolStripMenuItem();
            this.smi_Sep0 = new System.Windows.Forms.ToolStripSeparator();
            this.smi_Undo = new System.Windows.Forms.ToolStripMenuItem();
            this.smi_Delete = new System.Windows.Forms.ToolStripMenuItem();
            this.smi_Sep1 = new System.Windows.Forms.ToolStripSeparator();
            this.smi_MoveFirst = new System.Windows.Forms.ToolStripMenuItem();
            this.smi_MovePrevious = new System.Windows.Forms.ToolStripMenuItem();
            this.smi_MoveNext = new System.Windows.Forms.ToolStripMenuItem();
            this.smi_MoveLast = new System.Windows.Forms.ToolStripMenuItem();
            this.smi_Sep2 = new System.Windows.Forms.ToolStripSeparator();
            this.smi_Find = new System.Windows.Forms.ToolStripMenuItem();
            this.smi_Filter = new System.Windows.Forms.ToolStripMenuItem();
            this.smi_FilterBounds = new System.Windows.Forms.ToolStripMenuItem();
            this.smi_Sep3 = new System.Windows.Forms.ToolStripSeparator();
            this.smi_Refresh = new System.Windows.Forms.ToolStripMenuItem();
            this.smi_Sep4 = new System.Windows.Forms.ToolStripSeparator();
            this.smi_Exit = new System.Windows.Forms.ToolStripMenuItem();
            this.cms_ToolBarTable.SuspendLayout();
            this.SuspendLayout();
            // 
            // tsb_AddNew
            // 
            this.tsb_AddNew.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image;
            this.tsb_AddNew.Image = ((System.Drawing.Image)(resources.GetObject("tsb_AddNew.Image")));
            this.tsb_AddNew.ImageTransparentColor = System.Drawing.Color.Magenta;
            this.tsb_AddNew.Name = "tsb_AddNew";
            this.tsb_AddNew.Size = new System.Drawing.Size(23, 22);
            this.tsb_AddNew.Text = "Εισαγωγή F2";
            this.tsb_AddNew.ToolTipText = "Εισαγωγή Νέας Εγγραφής  F2.";
            // 
            // tsb_Edit
            // 
            this.tsb_Edit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image;
            this.tsb_Edit.Image = ((System.Drawing.Image)(resources.GetObject("tsb_Edit.Image")));
            this.tsb_Edit.ImageTransparentColor = System.Drawing.Color.Magenta;
            this.tsb_Edit.Name = "tsb_Edit";
            this.tsb_Edit.Size = new System.Drawing.Size(23, 22);
            this.tsb_Edit.Text = "Μεταβολή F3";
            this.tsb_Edit.ToolTipText = "Μεταβολή Εγγραφής  F3.";
            // 
            // tsb_Save
            // 
            this.tsb_Save.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image;
            this.tsb_Save.Image = ((System.Drawing.Image)(resources.GetObject("tsb_Save.Image")));
            this.tsb_Save.ImageTransparentColor = System.Drawing.Color.Magenta;
            this.tsb_Save.Name = "tsb_Save";
            this.tsb_Save.Size = new System.Drawing.Size(23, 22);
            this.tsb_Save.Text = "Αποθήκευση F4";
            this.tsb_Save.ToolTipText = "Αποθήκευση Εγγραφής  F4.";
            // 
            // tsb_Sep0
            // 
            this.tsb_Sep0.Name = "tsb_Sep0";
            this.tsb_Sep0.Size = new System.Drawing.Size(6, 25);
            // 
            // tsb_Undo
            // 
            this.tsb_Undo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image;
            this.tsb_Undo.Image = ((System.Drawing.Image)(resources.GetObject("tsb_Undo.Image")));
            this.tsb_Undo.ImageTransparentColor = System.Drawing.Color.Magenta;
            this.tsb_Undo.Name = "tsb_Undo";
            this.tsb_Undo.Size = new System.Drawing.Size(23, 20);
            this.tsb_Undo.Text = "Ακύρωση Shift+F9";
            this.tsb_Undo.ToolTipText = "Ακύρωση Εισαγωγής ή Μεταβολής  Shift+F9.";
            // 
            // tsb_Delete
            // 
            this.tsb_Delete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image;
            this.tsb_Delete.Image = ((System.Drawing.Image)(resources.GetObject("tsb_Delete.Image")));
            this.tsb_Delete.ImageTransparentColor = System.Drawing.Color.Magenta;
            this.tsb_Delete.Name = "tsb_Delete";
            this.tsb_Delete.Size = new System.Drawing.Size(23, 20);
            this.tsb_Delete.Text = "Διαγραφή F9";
            this.tsb_Delete.ToolTipText = "Διαγραφή Εγγραφής  F9.";
            // 
            // tsb_Sep1
            // 
            this.tsb_Sep1.Name = "tsb_Sep1";
            this.tsb_Sep1.Size = new System.Drawing.Size(6, 6);
            // 
            // tsb_MoveFirst
            // 
            this.tsb_MoveFirst.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image;
            this.tsb_MoveFirst.Image = ((System.Drawing.Image)(resources.GetObject("tsb_MoveFirst.Image")));
            this.tsb_MoveFirst.ImageTransparentColor = System.Drawing.Color.Magenta;
            this.tsb_MoveFirst.Name = "tsb_MoveFirst";
            this.tsb_MoveFirst.Size = new System.Drawing.Size(23, 20);
            this.tsb_MoveFirst.Text = "Πρώτη F5";
            this.tsb_MoveFirst.ToolTipText = "Παρουσίαση της Πρώτης Εγγραφής  F5.";
            // 
            // tsb_MovePrevious
            // 
            this.tsb_MovePrevious.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image;
            this.tsb_MovePrevious.Image = ((System.Drawing.Image)(resources.GetObject("tsb_MovePrevious.Image")));
            this.tsb_MovePrevious.ImageTransparentColor = System.Drawing.Color.Magenta;
            this.tsb_MovePrevious.Name = "tsb_MovePrevious";
            this.tsb_MovePrevious.Size = new System.Drawing.Size(23, 20);
            this.tsb_MovePrevious.Text = "Προηγούμενη F6";
            this.tsb_MovePrevious.ToolTipText = "Παρουσίαση της Προηγούμενης Εγγραφής  F6.";
            // 
            // tsb_MoveNext
            // 
            this.tsb_MoveNext.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image;
            this.tsb_MoveNext.Image = ((System.Drawing.Image)(resources.GetObject("tsb_MoveNext.Image")));
            this.tsb_MoveNext.ImageTransparentColor = System.Drawing.Color.Magenta;
            this.tsb_MoveNext.Name = "tsb_MoveNext";
            this.tsb_MoveNext.Size = new System.Drawing.Size(23, 20);
            this.tsb_MoveNext.Text = "Επόμενη F7";
            this.tsb_MoveNext.ToolTipText = "Παρουσίαση της Επόμενης Εγγραφής  F7.";
            // 
            // tsb_MoveLast
            // 
            this.tsb_MoveLast.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image;
            this.tsb_MoveLast.Image = ((System.Drawing.Image)(resources.GetObject("tsb_MoveLast.Image")));
            this.tsb_MoveLast.ImageTransparentColor = System.Drawing.Color.Magenta;
            this.tsb_MoveLast.Name = "tsb_MoveLast";
            this.tsb_MoveLast.Size = new System.Drawing.Size(23, 20);
            this.tsb_MoveLast.Text = "Τελευταία F8";
            this.tsb_MoveLast.ToolTipText = "Παρουσίαση της Τελευταίας Εγγραφής  F8.";
            // 
            // tsb_Sep2
            // 
            this.tsb_Sep2.Name = "tsb_Sep2";
            this.tsb_Sep2.Size = new System.Drawing.Size(6, 6);
            // 
            // tsb_Find
            // 
            this.tsb_Find.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image;
            this.tsb_Find.Image = ((System.Drawing.Image)(resources.GetObject("tsb_Find.Image")));
            this.tsb_Find.ImageTransparentColor = System.Drawing.Color.Magenta;
            this.tsb_Find.Name = "tsb_Find";
            this.tsb_Find.Size = new System.Drawing.Size(23, 20);
            this.tsb_Find.Text = "Αναζήτηση F11";
            this.tsb_Find.ToolTipText = "Αναζήτηση Εγγραφής  F11.";
            // 
            // tsb_Filter
            // 
            this.tsb_Filter.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image;
            this.tsb_Filter.Image = ((System.Drawing.Image)(resources.GetObject("tsb_Filter.Image")));
            this.tsb_Filter.ImageTransparentColor = System.Drawing.Color.Magenta;
            this.tsb_Filter.Name = "tsb_Filter";
            this.tsb_Filter.Size = new System.Drawing.Size(23, 20);
            this.tsb_Filter.Text = "Φίλτρο Alt+F11";
            this.tsb_Filter.ToolTipText = "Εισαγωγή Φίλτρου  Alt+F11.";
            // 
            // tsb_FilterBounds
            // 
            this.tsb_FilterBounds.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image;
            this.tsb_FilterBounds.Image = ((System.Drawing.Image)(resources.GetObject("tsb_FilterBounds.Image")));
            this.tsb_FilterBounds.ImageTransparentColor = System.Drawing.Color.Magenta;
            this.tsb_FilterBounds.Name = "tsb_FilterBounds";
            this.tsb_FilterBounds.Size = new System.Drawing.Size(23, 20);
            this.tsb_FilterBounds.Text = "Όρια Shift+F11";
            this.tsb_FilterBounds.ToolTipText = "Εισαγωγή Φίλτρου με Όρια  Shift+F11.";
            // 
            // tsb_Sep3
            // 
            this.tsb_Sep3.Name = "tsb_Sep3";
            this.tsb_Sep3.Size = new System.Drawing.Size(6, 6);
            // 
            // tsb_Refresh
            // 
            this.tsb_Refresh.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image;
            this.tsb_Refresh.Image = ((System.Drawing.Image)(resources.GetObject("tsb_Refresh.Image")));
            this.tsb_Refresh.ImageTransparentColor = System.Drawing.Color.Magenta;
            this.tsb_Refresh.Name = "tsb_Refresh";
            this.tsb_Refresh.Size = new System.Drawing.Size(23, 20);
            this.tsb_Refresh.Text = "Ανανέωση F12";
            this.tsb_Refresh.ToolTipText = "Ανανέωση Εγγραφών  F12.";
            // 
            // tsb_Sep4
            // 
            this.tsb_Sep4.Name = "tsb_Sep4";
            this.tsb_Sep4.Size = new System.Drawing.Size(6, 6);
            // 
            // tsb_Exit
            // 
            this.tsb_Exit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image;
            this.tsb_Exit.Image = ((System.Drawing.Image)(resources.GetObject("tsb_Exit.Image")));
            this.tsb_Exit.ImageTransparentColor = System.Drawing.Color.Magenta;
            this.tsb_Exit.Name = "tsb_Exit";
            this.tsb_Exit.Size = new System.Drawing.Size(23, 20);
            this.tsb_Exit.Text = "Έξοδος Ctrl+F4";
            this.tsb_Exit.ToolTipText = "Έξοδος από την Λειτουργία  Ctrl+F4.";
            // 
            // cms_ToolBarTable
            // 
            this.cms_ToolBarTable.Items.AddRange(new System.Windows.Forms.ToolStripItem[] {
            this.smi_AddNew,
            this.smi_Edit,
            this.smi_Save,
            this.smi_Sep0,
            this.smi_Undo,
            this.smi_Delete,
            this.smi_Sep1,
            this.smi_MoveFirst,
            this.smi_MovePrevious,
            this.smi_MoveNext,
            this.smi_MoveLast,
            this.smi_Sep2,
            this.smi_Find,
            this.smi_Filter,
            this.smi_FilterBounds,
            this.smi_Sep3,
            this.smi_Refresh,
            this.smi_Sep4,
            this.smi_Exit});
            this.cms_ToolBarTable.Name = "cms_ToolBarTable";
            this.cms_ToolBarTable.Size = new System.Drawing.Size(307, 342);
            this.cms_ToolBarTable.ItemClicked += new System.Windows.Forms.ToolStripItemClickedEventHandler(this.ToolStripButtonOrMenuItem_Clicked);
            // 
            // smi_AddNew
            // 
            this.smi_AddNew.Image = ((System.Drawing.Image)(resources.GetObject("smi_AddNew.Image")));
            this.smi_AddNew.Name = "smi_AddNew";
            this.smi_AddNew.ShortcutKeys = System.Windows.Forms.Keys.F2;
            this.smi_AddNew.Size = new System.Drawing.Size(306, 22);
            this.smi_AddNew.Text = "Εισαγωγή Νέας Εγγραφής";
            // 
            // smi_Edit
            // 
            this.smi_Edit.Image = ((System.Drawing.Image)(resources.GetObject("smi_Edit.Image")));
            this.smi_Edit.Name = "smi_Edit";
            this.smi_Edit.ShortcutKeys = System.Windows.Forms.Keys.F3;
            this.smi_Edit.Size = new System.Drawing.Size(306, 22);
            this.smi_Edit.Text = "Μεταβολή Εγγραφής";
            // 
            // smi_Save
            // 
            this.smi_Save.Image = ((System.Drawing.Image)(resources.GetObject("smi_Save.Image")));
            this.smi_Save.Name = "smi_Save";
            this.smi_Save.ShortcutKeys = System.Windows.Forms.Keys.F4;
            this.smi_Save.Size = new System.Drawing.Size(306, 22);
            this.smi_Save.Text = "Αποθήκευση Εγγραφής";
            // 
            // smi_Sep0
            // 
            this.smi_Sep0.Name = "smi_Sep0";
            this.smi_Sep0.Size = new System.Drawing.Size(303, 6);
            // 
            // smi_Undo
            // 
            this.smi_Undo.Image = ((System.Drawing.Image)(resources.GetObject("smi_Undo.Image")));
            this.smi_Undo.Name = "smi_Undo";
            this.smi_Undo.ShortcutKeys = ((System.Windows.Forms.Keys)((System.Windows.Forms.Keys.Shift | System.Windows.Forms.Keys.F9)));
            this.smi_Undo.Size = new System.Drawing.Size(306, 22);
            this.smi_Undo.Text = "Ακύρωση Εισαγωγής ή Μεταβολής";
            // 
            // smi_Delete
            // 
            this.smi_Delete.Image = ((System.Drawing.Image)(resources.GetObject("smi_Delete.Image")));
            this.smi_Delete.Name = "smi_Delete";
            this.smi_Delete.ShortcutKeys = System.Windows.Forms.Keys.F9;
            this.smi_Delete.Size = new System.Drawing.Size(306, 22);
            this.smi_Delete.Text = "Διαγραφή Εγγραφής";
            // 
            // smi_Sep1
            // 
            this.smi_Sep1.Name = "smi_Sep1";
            this.smi_Sep1.Size = new System.Drawing.Size(303, 6);
            // 
            // smi_MoveFirst
            // 
            this.smi_MoveFirst.Image = ((System.Drawing.Image)(resources.GetObject("smi_MoveFirst.Image")));
            this.smi_MoveFirst.Name = "smi_MoveFirst";
            this.smi_MoveFirst.ShortcutKeys = System.Windows.Forms.Keys.F5;
            this.smi_MoveFirst.Size = new System.Drawing.Size(306, 22);
            this.smi_MoveFirst.Text = "Παρουσίαση της Πρώτης Εγγραφής";
            // 
            // smi_MovePrevious
            // 
            this.smi_MovePrevious.Image = ((System.Drawing.Image)(resources.GetObject("smi_MovePrevious.Image")));
            this.smi_MovePrevious.Name = "smi_MovePrevious";
            this.smi_MovePrevious.ShortcutKeys = System.Windows.Forms.Keys.F6;
            this.smi_MovePrevious.Size = new System.Drawing.Size(306, 22);
            this.smi_MovePrevious.Text = "Παρουσίαση της Προηγούμενης Εγγραφής";
            // 
            // smi_MoveNext
            // 
            this.smi_MoveNext.Image = ((System.Drawing.Image)(resources.GetObject("smi_MoveNext.Image")));
            this.smi_MoveNext.Name = "smi_MoveNext";
            this.smi_MoveNext.ShortcutKeys = System.Windows.Forms.Keys.F7;
            this.smi_MoveNext.Size = new System.Drawing.Size(306, 22);
            this.smi_MoveNext.Text = "Παρουσίαση της Επόμενης Εγγραφής";
            // 
            // smi_MoveLast
            // 
            this.smi_MoveLast.Image = ((System.Drawing.Image)(resources.GetObject("smi_MoveLast.Image")));
            this.smi_MoveLast.Name = "smi_MoveLast";
            this.smi_MoveLast.ShortcutKeys = System.Windows.Forms.Keys.F8;
            this.smi_MoveLast.Size = new System.Drawing.Size(306, 22);
            this.smi_MoveLast.Text = "Παρουσίαση της Τελευταίας Εγγραφής";
            // 
            // smi_Sep2
            // 
            this.smi_Sep2.Name = "smi_Sep2";
            this.smi_Sep2.Size = new System.Drawing.Size(303, 6);
            // 
            // smi_Find
            // 
            this.smi_Find.Image = ((System.Drawing.Image)(resources.GetObject("smi_Find.Image")));
            this.smi_Find.Name = "smi_Find";
            this.smi_Find.ShortcutKeys = System.Windows.Forms.Keys.F11;
            this.smi_Find.Size = new System.Drawing.Size(306, 22);
            this.smi_Find.Text = "Αναζήτηση Εγγραφής";
            // 
            // smi_Filter
            // 
            this.smi_Filter.Image = ((System.Drawing.Image)(resources.GetObject("smi_Filter.Image")));
            this.smi_Filter.Name = "smi_Filter";
            this.smi_Filter.ShortcutKeys = ((System.Windows.Forms.Keys)((System.Windows.Forms.Keys.Alt | System.Windows.Forms.Keys.F11)));
            this.smi_Filter.Size = new System.Drawing.Size(306, 22);
            this.smi_Filter.Text = "Εισαγωγή Φίλτρου";
            // 
            // smi_FilterBounds
            // 
            this.smi_FilterBounds.Image = ((System.Drawing.Image)(resources.GetObject("smi_FilterBounds.Image")));
            this.smi_FilterBounds.Name = "smi_FilterBounds";
            this.smi_FilterBounds.ShortcutKeys = ((System.Windows.Forms.Keys)((System.Windows.Forms.Keys.Shift | System.Windows.Forms.Keys.F11)));
            this.smi_FilterBounds.Size = new System.Drawing.Size(306, 22);
            this.smi_FilterBounds.Text = "Εισαγωγή Φίλτρου με Όρια";
            // 
            // smi_Sep3
            // 
            this.smi_Sep3.Name = "smi_Sep3";
            this.smi_Sep3.Size = new System.Drawing.Size(303, 6);
            // 
            // smi_Refresh
            // 
            this.smi_Refresh.Image = ((System.Drawing.Image)(resources.GetObject("smi_Refresh.Image")));
            this.smi_Refresh.Name = "smi_Refresh";
            this.smi_Refresh.ShortcutKeys = System.Windows.Forms.Keys.F12;
            this.smi_Refresh.Size = new System.Drawing.Size(306, 22);
            this.smi_Refresh.Text = "Ανανέωση Εγγραφών";
            // 
            // smi_Sep4
            // 
            this.smi_Sep4.Name = "smi_Sep4";
            this.smi_Sep4.Size = new System.Drawing.Size(303, 6);
            // 
            // smi_Exit
            // 
            this.smi_Exit.Image = ((System.Drawing.Image)(resources.GetObject("smi_Exit.Image")));
            this.smi_Exit.Name = "smi_Exit";
            this.smi_Exit.ShortcutKeys = ((System.Windows.Forms.Keys)((System.Windows.Forms.Keys.Control | System.Windows.Forms.Keys.F4)));
            this.smi_Exit.Size = new System.Drawing.Size(306, 22);
            this.smi_Exit.Text = "Έξοδος από την Λειτουργία";
            // 
            // ToolBarTable
            // 
            this.ContextMenuStrip = this.cms_ToolBarTable;
            this.Items.AddRange(new System.Windows.Forms.ToolStripItem[] {
            this.tsb_AddNew,
            this.tsb_Edit,
            this.tsb_Save,
            this.tsb_Sep0,
            this.tsb_Undo,
            this.tsb_Delete,
            this.tsb_Sep1,
            this.tsb_MoveFirst,
            this.tsb_MovePrevious,
            this.tsb_MoveNext,
            this.tsb_MoveLast,
            this.tsb_Sep2,
            this.tsb_Find,
            this.tsb_Filter,
            this.tsb_FilterBounds,
            this.tsb_Sep3,
            this.tsb_Refresh,
            this.tsb_Sep4,
            this.tsb_Exit});
            this.TabStop = true;
            this.ItemClicked += new System.Windows.Forms.ToolStripItemClickedEventHandler(this.ToolStripButtonOrMenuItem_Clicked);
            this.cms_ToolBarTable.ResumeLayout(false);
            this.ResumeLayout(false);

            }// End of InitializeComponent().
        #endregion

        } //End of Class : ToolBarTable.
}// End of Namespace : AlnoLin.WinControls.


//=====================================================================================
//  EOF : ToolBarTable.cs
//=====================================================================================
