/*
 * Wraps each of the form's WinForms controls in an internal virtual property backed by a private
 * field, so every assignment of a control goes through one of these setters. Most setters only
 * store the new reference. The setters for the buttons, the Clear menu item and the card text box
 * also move an event handler, removing it from the control being replaced and adding it to the new
 * one, so the handler follows whichever control is current. Every setter is marked Synchronized,
 * which for an instance member locks on the form object itself, so concurrent assignments on one
 * form run one at a time; getters take no lock. The name prefixes group the controls into
 * connection, status, user, group and function areas.
 */
using System;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System.Runtime.CompilerServices;
using GalneNia;

namespace GalneNiaDemo
{
	public partial class GalneNiaDemo : System.Windows.Forms.Form
	{
		/// <summary>
		/// The setter only stores the reference; it neither disposes the previous panel nor changes
		/// any control's parent or layout.
		/// </summary>
		internal virtual System.Windows.Forms.Panel PnlMain
		{
			get
			{
				return _PnlMain;
			}
			// Synchronized on an instance setter takes the lock on this form object, the same lock
			// every other setter here uses, and any outside code that locks on the form contends
			// with it too.
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_PnlMain = value;
			}
		}

		internal virtual System.Windows.Forms.Panel Panel_connection
		{
			get
			{
				return _Panel_connection;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Panel_connection = value;
			}
		}

		/// <summary>
		/// Unlike the plain properties, this setter keeps the Click subscription in step with the
		/// stored button, and the other button properties repeat the same steps.
		/// </summary>
		internal virtual System.Windows.Forms.Button ButtonComPwd
		{
			get
			{
				return _ButtonComPwd;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// A delegate built from the same method group on the same instance compares equal
				// to the one added earlier, so the removal below finds and drops the earlier
				// subscription even though this is a new delegate object.
				System.EventHandler handler = ButtonComPwd_Click;
				// On the first assignment the field is still null, and the check avoids a
				// NullReferenceException when removing the handler.
				if (_ButtonComPwd != null)
				{
					// Without this removal, a replaced button would keep raising
					// ButtonComPwd_Click whenever it is clicked. Assigning the same button twice
					// ends with one subscription, because the first step removes the one that the
					// second step adds back.
					_ButtonComPwd.Click -= handler;
				}

				_ButtonComPwd = value;
				// Assigning null leaves the field null with no subscription, so the old button is
				// detached and nothing is attached.
				if (_ButtonComPwd != null)
				{
					_ButtonComPwd.Click += handler;
				}
			}
		}

		/// <summary>
		/// Plain wrapper: the stored text box has no handler attached by this setter.
		/// </summary>
		internal virtual System.Windows.Forms.TextBox TextBoxComPwd
		{
			get
			{
				return _TextBoxComPwd;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TextBoxComPwd = value;
			}
		}

		internal virtual System.Windows.Forms.Label Label1
		{
			get
			{
				return _Label1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label1 = value;
			}
		}

		/// <summary>
		/// Replacing this label does not copy its current text to the new one.
		/// </summary>
		internal virtual System.Windows.Forms.Label LabelStatus
		{
			get
			{
				return _LabelStatus;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_LabelStatus = value;
			}
		}

		/// <summary>
		/// Same detach-then-attach steps as ButtonComPwd, for ButtonDisconnect_Click.
		/// </summary>
		internal virtual System.Windows.Forms.Button ButtonDisconnect
		{
			get
			{
				return _ButtonDisconnect;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// Reusing one delegate for both the removal and the addition keeps them paired. If
				// the addition used a different method, the removal on the next assignment would
				// miss it.
				System.EventHandler handler = ButtonDisconnect_Click;
				if (_ButtonDisconnect != null)
				{
					_ButtonDisconnect.Click -= handler;
				}

				_ButtonDisconnect = value;
				if (_ButtonDisconnect != null)
				{
					_ButtonDisconnect.Click += handler;
				}
			}
		}

		/// <summary>
		/// Same steps again, for ButtonConnect_Click. The connect and disconnect buttons each have
		/// their own field and their own handler.
		/// </summary>
		internal virtual System.Windows.Forms.Button ButtonConnect
		{
			get
			{
				return _ButtonConnect;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// The handler is resolved when the setter runs. Because the property is virtual, a
				// derived form can override it, and the override then controls whether this
				// subscription happens at all.
				System.EventHandler handler = ButtonConnect_Click;
				if (_ButtonConnect != null)
				{
					_ButtonConnect.Click -= handler;
				}

				_ButtonConnect = value;
				if (_ButtonConnect != null)
				{
					_ButtonConnect.Click += handler;
				}
			}
		}

		/// <summary>
		/// The port is held as a TextBox, so its value stays text here and no parsing or range
		/// check happens in this property.
		/// </summary>
		internal virtual System.Windows.Forms.TextBox TextBoxPort
		{
			get
			{
				return _TextBoxPort;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TextBoxPort = value;
			}
		}

		internal virtual System.Windows.Forms.TextBox TextBoxIpAdd
		{
			get
			{
				return _TextBoxIpAdd;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TextBoxIpAdd = value;
			}
		}

		internal virtual System.Windows.Forms.Label LabelPort
		{
			get
			{
				return _LabelPort;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_LabelPort = value;
			}
		}

		internal virtual System.Windows.Forms.Label LabelIpAdd
		{
			get
			{
				return _LabelIpAdd;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_LabelIpAdd = value;
			}
		}

		/// <summary>
		/// Plain panel wrapper with no subscription.
		/// </summary>
		internal virtual System.Windows.Forms.Panel PanelDisplay
		{
			get
			{
				return _PanelDisplay;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_PanelDisplay = value;
			}
		}

		/// <summary>
		/// The property shares its name with the control type, so these members spell out
		/// System.Windows.Forms.DataGridView. Inside the class, the bare name can also resolve to
		/// this property.
		/// </summary>
		internal virtual System.Windows.Forms.DataGridView DataGridView
		{
			get
			{
				return _DataGridView;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_DataGridView = value;
			}
		}

		internal virtual System.Windows.Forms.Panel PanelAPIs
		{
			get
			{
				return _PanelAPIs;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_PanelAPIs = value;
			}
		}

		internal virtual System.Windows.Forms.Panel PanelStatus
		{
			get
			{
				return _PanelStatus;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_PanelStatus = value;
			}
		}

		/// <summary>
		/// Plain wrapper: no TextChanged or other event is attached when the box is assigned.
		/// </summary>
		internal virtual System.Windows.Forms.RichTextBox RichTextBoxStatus
		{
			get
			{
				return _RichTextBoxStatus;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_RichTextBoxStatus = value;
			}
		}

		/// <summary>
		/// Storing the menu strip here does not make it the ContextMenuStrip of any control; that
		/// link is not part of this setter.
		/// </summary>
		internal virtual System.Windows.Forms.ContextMenuStrip CMStripStatus
		{
			get
			{
				return _CMStripStatus;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_CMStripStatus = value;
			}
		}

		/// <summary>
		/// ToolStripMenuItem.Click uses the same EventHandler signature as a button's Click, so the
		/// same detach-then-attach steps apply to the menu item.
		/// </summary>
		internal virtual System.Windows.Forms.ToolStripMenuItem ClearToolStripMenuItem
		{
			get
			{
				return _ClearToolStripMenuItem;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// Removing from the old item before storing the new one means a swapped menu item
				// stops raising ClearToolStripMenuItem_Click.
				System.EventHandler handler = ClearToolStripMenuItem_Click;
				if (_ClearToolStripMenuItem != null)
				{
					_ClearToolStripMenuItem.Click -= handler;
				}

				_ClearToolStripMenuItem = value;
				if (_ClearToolStripMenuItem != null)
				{
					_ClearToolStripMenuItem.Click += handler;
				}
			}
		}

		/// <summary>
		/// The tab control and its pages are plain wrappers, so replacing a page here does not add
		/// it to or remove it from TabControlAPIs.
		/// </summary>
		internal virtual System.Windows.Forms.TabControl TabControlAPIs
		{
			get
			{
				return _TabControlAPIs;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TabControlAPIs = value;
			}
		}

		internal virtual System.Windows.Forms.TabPage TabPageUser
		{
			get
			{
				return _TabPageUser;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TabPageUser = value;
			}
		}

		/// <summary>
		/// Same Click wiring, for ButtonClearUsers_Click.
		/// </summary>
		internal virtual System.Windows.Forms.Button ButtonClearUsers
		{
			get
			{
				return _ButtonClearUsers;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				System.EventHandler handler = ButtonClearUsers_Click;
				if (_ButtonClearUsers != null)
				{
					_ButtonClearUsers.Click -= handler;
				}

				_ButtonClearUsers = value;
				if (_ButtonClearUsers != null)
				{
					_ButtonClearUsers.Click += handler;
				}
			}
		}

		/// <summary>
		/// The date picker's ValueChanged event is not subscribed here, so changing the picked date
		/// runs no handler from this property.
		/// </summary>
		internal virtual System.Windows.Forms.DateTimePicker ur_DTPickerExpDt
		{
			get
			{
				return _ur_DTPickerExpDt;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_ur_DTPickerExpDt = value;
			}
		}

		internal virtual System.Windows.Forms.Label ur_LabelExpDt
		{
			get
			{
				return _ur_LabelExpDt;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_ur_LabelExpDt = value;
			}
		}

		/// <summary>
		/// Same Click wiring, for ButtonDeleteUser_Click.
		/// </summary>
		internal virtual System.Windows.Forms.Button ButtonDeleteUser
		{
			get
			{
				return _ButtonDeleteUser;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				System.EventHandler handler = ButtonDeleteUser_Click;
				if (_ButtonDeleteUser != null)
				{
					_ButtonDeleteUser.Click -= handler;
				}

				_ButtonDeleteUser = value;
				if (_ButtonDeleteUser != null)
				{
					_ButtonDeleteUser.Click += handler;
				}
			}
		}

		/// <summary>
		/// Same Click wiring, for ButtonAddUser_Click.
		/// </summary>
		internal virtual System.Windows.Forms.Button ButtonAddUser
		{
			get
			{
				return _ButtonAddUser;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				System.EventHandler handler = ButtonAddUser_Click;
				if (_ButtonAddUser != null)
				{
					_ButtonAddUser.Click -= handler;
				}

				_ButtonAddUser = value;
				if (_ButtonAddUser != null)
				{
					_ButtonAddUser.Click += handler;
				}
			}
		}

		/// <summary>
		/// Same Click wiring, for ButtonGetUserDetails_Click.
		/// </summary>
		internal virtual System.Windows.Forms.Button ButtonGetUserDetails
		{
			get
			{
				return _ButtonGetUserDetails;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				System.EventHandler handler = ButtonGetUserDetails_Click;
				if (_ButtonGetUserDetails != null)
				{
					_ButtonGetUserDetails.Click -= handler;
				}

				_ButtonGetUserDetails = value;
				if (_ButtonGetUserDetails != null)
				{
					_ButtonGetUserDetails.Click += handler;
				}
			}
		}

		/// <summary>
		/// No SelectedIndexChanged handler is attached to either combo box, so a change of
		/// selection runs no handler from these properties.
		/// </summary>
		internal virtual System.Windows.Forms.ComboBox ur_ComboBoxAuthMode
		{
			get
			{
				return _ur_ComboBoxAuthMode;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_ur_ComboBoxAuthMode = value;
			}
		}

		internal virtual System.Windows.Forms.ComboBox ur_ComboBoxAccLvl
		{
			get
			{
				return _ur_ComboBoxAccLvl;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_ur_ComboBoxAccLvl = value;
			}
		}

		/// <summary>
		/// This setter moves a TextChanged handler rather than a Click handler. TextChanged is
		/// raised on every change to Text, including assignments made in code, so filling the box
		/// in code also runs ur_TextBoxCard_TextChanged.
		/// </summary>
		internal virtual System.Windows.Forms.TextBox ur_TextBoxCard
		{
			get
			{
				return _ur_TextBoxCard;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// The same delegate pairing as the button setters, using TextChanged's
				// EventHandler signature.
				System.EventHandler handler = ur_TextBoxCard_TextChanged;
				if (_ur_TextBoxCard != null)
				{
					// Removing from the old box first keeps a replaced card box from reporting its
					// text changes.
					_ur_TextBoxCard.TextChanged -= handler;
				}

				_ur_TextBoxCard = value;
				if (_ur_TextBoxCard != null)
				{
					// After this line only the current card box is wired by this property.
					// Assigning null leaves none wired.
					_ur_TextBoxCard.TextChanged += handler;
				}
			}
		}

		/// <summary>
		/// Plain wrapper: this setter does not configure masking or any other property of the text
		/// box.
		/// </summary>
		internal virtual System.Windows.Forms.TextBox ur_TextBoxPasswd
		{
			get
			{
				return _ur_TextBoxPasswd;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_ur_TextBoxPasswd = value;
			}
		}

		internal virtual System.Windows.Forms.TextBox ur_TextBoxGId
		{
			get
			{
				return _ur_TextBoxGId;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_ur_TextBoxGId = value;
			}
		}

		internal virtual System.Windows.Forms.TextBox ur_TextBoxUserName
		{
			get
			{
				return _ur_TextBoxUserName;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_ur_TextBoxUserName = value;
			}
		}

		internal virtual System.Windows.Forms.TextBox ur_TextBoxUserId
		{
			get
			{
				return _ur_TextBoxUserId;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_ur_TextBoxUserId = value;
			}
		}

		/// <summary>
		/// The count is held as text in a TextBox, and nothing here converts or checks it.
		/// </summary>
		internal virtual System.Windows.Forms.TextBox ur_TextBoxFpCount
		{
			get
			{
				return _ur_TextBoxFpCount;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_ur_TextBoxFpCount = value;
			}
		}

		internal virtual System.Windows.Forms.Label ur_LabelFpCount
		{
			get
			{
				return _ur_LabelFpCount;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_ur_LabelFpCount = value;
			}
		}

		internal virtual System.Windows.Forms.Label ur_LabelAuthMode
		{
			get
			{
				return _ur_LabelAuthMode;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_ur_LabelAuthMode = value;
			}
		}

		internal virtual System.Windows.Forms.Label ur_LabelAccLvl
		{
			get
			{
				return _ur_LabelAccLvl;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_ur_LabelAccLvl = value;
			}
		}

		internal virtual System.Windows.Forms.Label ur_LabelCard
		{
			get
			{
				return _ur_LabelCard;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_ur_LabelCard = value;
			}
		}

		internal virtual System.Windows.Forms.Label ur_LabelPasswd
		{
			get
			{
				return _ur_LabelPasswd;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_ur_LabelPasswd = value;
			}
		}

		internal virtual System.Windows.Forms.Label ur_LabelGId
		{
			get
			{
				return _ur_LabelGId;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_ur_LabelGId = value;
			}
		}

		internal virtual System.Windows.Forms.Label ur_LabelUserName
		{
			get
			{
				return _ur_LabelUserName;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_ur_LabelUserName = value;
			}
		}

		internal virtual System.Windows.Forms.Label ur_LabelUserId
		{
			get
			{
				return _ur_LabelUserId;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_ur_LabelUserId = value;
			}
		}

		/// <summary>
		/// Same Click wiring, for ButtonGetUserList_Click.
		/// </summary>
		internal virtual System.Windows.Forms.Button ButtonGetUserList
		{
			get
			{
				return _ButtonGetUserList;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				System.EventHandler handler = ButtonGetUserList_Click;
				if (_ButtonGetUserList != null)
				{
					_ButtonGetUserList.Click -= handler;
				}

				_ButtonGetUserList = value;
				if (_ButtonGetUserList != null)
				{
					_ButtonGetUserList.Click += handler;
				}
			}
		}

		internal virtual System.Windows.Forms.TabPage TabPageGroup
		{
			get
			{
				return _TabPageGroup;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TabPageGroup = value;
			}
		}

		/// <summary>
		/// Same Click wiring, for ButtonGroupTimezones_Click.
		/// </summary>
		internal virtual System.Windows.Forms.Button ButtonGroupTimezones
		{
			get
			{
				return _ButtonGroupTimezones;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				System.EventHandler handler = ButtonGroupTimezones_Click;
				if (_ButtonGroupTimezones != null)
				{
					_ButtonGroupTimezones.Click -= handler;
				}

				_ButtonGroupTimezones = value;
				if (_ButtonGroupTimezones != null)
				{
					_ButtonGroupTimezones.Click += handler;
				}
			}
		}

		internal virtual System.Windows.Forms.TextBox gr_TextBoxDescrpt
		{
			get
			{
				return _gr_TextBoxDescrpt;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_gr_TextBoxDescrpt = value;
			}
		}

		internal virtual System.Windows.Forms.TextBox gr_TextBoxGroupCode
		{
			get
			{
				return _gr_TextBoxGroupCode;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_gr_TextBoxGroupCode = value;
			}
		}

		/// <summary>
		/// gr_TextBoxGId, ur_TextBoxGId and fun_TextBoxGId are three separate controls with
		/// separate backing fields, and assigning one does not affect the others.
		/// </summary>
		internal virtual System.Windows.Forms.TextBox gr_TextBoxGId
		{
			get
			{
				return _gr_TextBoxGId;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_gr_TextBoxGId = value;
			}
		}

		/// <summary>
		/// Same Click wiring, for ButtonDeleteGroup_Click.
		/// </summary>
		internal virtual System.Windows.Forms.Button ButtonDeleteGroup
		{
			get
			{
				return _ButtonDeleteGroup;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				System.EventHandler handler = ButtonDeleteGroup_Click;
				if (_ButtonDeleteGroup != null)
				{
					_ButtonDeleteGroup.Click -= handler;
				}

				_ButtonDeleteGroup = value;
				if (_ButtonDeleteGroup != null)
				{
					_ButtonDeleteGroup.Click += handler;
				}
			}
		}

		/// <summary>
		/// Same Click wiring, for ButtonUpdateGroup_Click.
		/// </summary>
		internal virtual System.Windows.Forms.Button ButtonUpdateGroup
		{
			get
			{
				return _ButtonUpdateGroup;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				System.EventHandler handler = ButtonUpdateGroup_Click;
				if (_ButtonUpdateGroup != null)
				{
					_ButtonUpdateGroup.Click -= handler;
				}

				_ButtonUpdateGroup = value;
				if (_ButtonUpdateGroup != null)
				{
					_ButtonUpdateGroup.Click += handler;
				}
			}
		}

		/// <summary>
		/// Same Click wiring, for ButtonAddGroup_Click.
		/// </summary>
		internal virtual System.Windows.Forms.Button ButtonAddGroup
		{
			get
			{
				return _ButtonAddGroup;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				System.EventHandler handler = ButtonAddGroup_Click;
				if (_ButtonAddGroup != null)
				{
					_ButtonAddGroup.Click -= handler;
				}

				_ButtonAddGroup = value;
				if (_ButtonAddGroup != null)
				{
					_ButtonAddGroup.Click += handler;
				}
			}
		}

		/// <summary>
		/// Same Click wiring, for ButtonGetGroups_Click.
		/// </summary>
		internal virtual System.Windows.Forms.Button ButtonGetGroups
		{
			get
			{
				return _ButtonGetGroups;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				System.EventHandler handler = ButtonGetGroups_Click;
				if (_ButtonGetGroups != null)
				{
					_ButtonGetGroups.Click -= handler;
				}

				_ButtonGetGroups = value;
				if (_ButtonGetGroups != null)
				{
					_ButtonGetGroups.Click += handler;
				}
			}
		}

		internal virtual System.Windows.Forms.Label gr_LabelDescrpt
		{
			get
			{
				return _gr_LabelDescrpt;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_gr_LabelDescrpt = value;
			}
		}

		internal virtual System.Windows.Forms.Label gr_LabelGroupCode
		{
			get
			{
				return _gr_LabelGroupCode;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_gr_LabelGroupCode = value;
			}
		}

		internal virtual System.Windows.Forms.Label gr_LabelGId
		{
			get
			{
				return _gr_LabelGId;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_gr_LabelGId = value;
			}
		}

		internal virtual System.Windows.Forms.TabPage TabPageFunction
		{
			get
			{
				return _TabPageFunction;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TabPageFunction = value;
			}
		}

		/// <summary>
		/// A plain wrapper like the other fun_ text boxes, each backed by its own field.
		/// </summary>
		internal virtual System.Windows.Forms.TextBox fun_TextBoxGId
		{
			get
			{
				return _fun_TextBoxGId;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_fun_TextBoxGId = value;
			}
		}

		internal virtual System.Windows.Forms.TextBox fun_TextBoxDescrpt
		{
			get
			{
				return _fun_TextBoxDescrpt;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_fun_TextBoxDescrpt = value;
			}
		}

		internal virtual System.Windows.Forms.TextBox fun_TextBoxFunCode
		{
			get
			{
				return _fun_TextBoxFunCode;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_fun_TextBoxFunCode = value;
			}
		}

		internal virtual System.Windows.Forms.TextBox fun_TextBoxFunId
		{
			get
			{
				return _fun_TextBoxFunId;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_fun_TextBoxFunId = value;
			}
		}

		internal virtual System.Windows.Forms.Label fun_LabelFunGId
		{
			get
			{
				return _fun_LabelFunGId;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_fun_LabelFunGId = value;
			}
		}

		/// <summary>
		/// The check box's CheckedChanged event is not subscribed here, so toggling it runs no
		/// handler from this property.
		/// </summary>
		internal virtual System.Windows.Forms.CheckBox fun_CheckBxDflt
		{
			get
			{
				return _fun_CheckBxDflt;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_fun_CheckBxDflt = value;
			}
		}

		/// <summary>
		/// Same Click wiring, for fun_ButtonAddFun_Click.
		/// </summary>
		internal virtual System.Windows.Forms.Button fun_ButtonAddFun
		{
			get
			{
				return _fun_ButtonAddFun;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				System.EventHandler handler = fun_ButtonAddFun_Click;
				if (_fun_ButtonAddFun != null)
				{
					_fun_ButtonAddFun.Click -= handler;
				}

				_fun_ButtonAddFun = value;
				if (_fun_ButtonAddFun != null)
				{
					_fun_ButtonAddFun.Click += handler;
				}
			}
		}

		/// <summary>
		/// Same Click wiring, for fun_ButtonDelete_Click.
		/// </summary>
		internal virtual System.Windows.Forms.Button fun_ButtonDelete
		{
			get
			{
				return _fun_ButtonDelete;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				System.EventHandler handler = fun_ButtonDelete_Click;
				if (_fun_ButtonDelete != null)
				{
					_fun_ButtonDelete.Click -= handler;
				}

				_fun_ButtonDelete = value;
				// Assigning null here detaches the old delete button and leaves the property with
				// no subscription.
				if (_fun_ButtonDelete != null)
				{
					_fun_ButtonDelete.Click += handler;
				}
			}
		}
	}
}
