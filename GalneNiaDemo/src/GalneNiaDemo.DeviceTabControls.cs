/*
 * Exposes the form's controls, grouped by name prefix into function, transaction, network, web
 * server, GPRS, Wi-Fi and device tabs, as properties over private backing fields. Every getter
 * returns its field unchanged. Every setter is marked Synchronized, so it runs under a lock on the
 * form instance. Button setters also move a Click handler: they unsubscribe it from the button
 * being replaced and subscribe it to the new one, so whichever button is stored keeps the handler
 * and a replaced one loses it. Other controls are stored with no event wiring.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Diagnostics;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

namespace GalneNiaDemo
{
    [DesignerGenerated()]
    public partial class GalneNiaDemo : Form
    {
        /// <summary>
        /// Plain control slot. The getter and setter only read and write the backing field and wire
        /// no events, so replacing this label attaches or detaches nothing.
        /// </summary>
        internal virtual Label fun_LabelIsDEfault
        {
            // DebuggerNonUserCode makes the debugger step over this accessor rather than stop
            // inside it. It does not change run-time behavior.
            [DebuggerNonUserCode()]
            get
            {
                // The getter takes no lock, so it can run while another thread is inside the
                // synchronized setter.
                return this._fun_LabelIsDEfault;
            }

            // Synchronized on an instance accessor locks the form object itself. Concurrent sets
            // of any of these properties therefore run one after another, not interleaved.
            [MethodImpl(MethodImplOptions.Synchronized)]
            [DebuggerNonUserCode()]
            set
            {
                // Storing the reference does not add the control to the form's Controls collection
                // or to a tab page. The control is only shown once some parent container holds it.
                this._fun_LabelIsDEfault = value;
            }
        }

        /// <summary>
        /// Label slot with the same shape as fun_LabelIsDEfault. A set only swaps the stored
        /// reference.
        /// </summary>
        internal virtual Label fun_LabelFunDescrpt
        {
            [DebuggerNonUserCode()]
            get
            {
                return this._fun_LabelFunDescrpt;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            [DebuggerNonUserCode()]
            set
            {
                this._fun_LabelFunDescrpt = value;
            }
        }

        /// <summary>
        /// Button slot whose setter keeps ButtonUpdateFun_Click attached to whichever Button is
        /// currently stored here, and to no earlier one.
        /// </summary>
        internal virtual Button ButtonUpdateFun
        {
            [DebuggerNonUserCode()]
            get
            {
                return this._ButtonUpdateFun;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            [DebuggerNonUserCode()]
            set
            {
                // A new delegate is built on every set. Removing it still detaches the earlier
                // subscription, because two delegates are equal when they wrap the same method on
                // the same target object.
                System.EventHandler handler = new System.EventHandler(ButtonUpdateFun_Click);
                // The null check covers the first assignment, when no button is stored yet and
                // there is nothing to unsubscribe from.
                if ((this._ButtonUpdateFun != null))
                    this._ButtonUpdateFun.Click -= handler;
                // The field is replaced between the two steps so the unsubscribe acts on the old
                // button and the subscribe on the new one. Assigning the same button again removes
                // the handler and adds it back, which leaves exactly one subscription.
                this._ButtonUpdateFun = value;
                // Assigning null detaches the handler from the old button and attaches nothing.
                // After that, clicks on the old control no longer reach ButtonUpdateFun_Click.
                if ((this._ButtonUpdateFun != null))
                    this._ButtonUpdateFun.Click += handler;
            }
        }

        /// <summary>
        /// Same wiring pattern as ButtonUpdateFun, but for ButtonGetFunctions_Click. Reassigning
        /// the button any number of times never doubles the subscription.
        /// </summary>
        internal virtual Button ButtonGetFunctions
        {
            [DebuggerNonUserCode()]
            get
            {
                return this._ButtonGetFunctions;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            [DebuggerNonUserCode()]
            set
            {
                // The delegate is rebuilt per set and matched by method and target on removal, so
                // the unsubscribe below finds the existing subscription.
                System.EventHandler handler = new System.EventHandler(ButtonGetFunctions_Click);
                if ((this._ButtonGetFunctions != null))
                    this._ButtonGetFunctions.Click -= handler;
                // Old button first loses the handler, then the field points at the new button,
                // which gains it on the next line.
                this._ButtonGetFunctions = value;
                if ((this._ButtonGetFunctions != null))
                    this._ButtonGetFunctions.Click += handler;
            }
        }

        /// <summary>
        /// Label slot with no event wiring. A set just replaces the stored reference.
        /// </summary>
        internal virtual Label fun_LabelFunCode
        {
            [DebuggerNonUserCode()]
            get
            {
                return this._fun_LabelFunCode;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            [DebuggerNonUserCode()]
            set
            {
                this._fun_LabelFunCode = value;
            }
        }

        /// <summary>
        /// Another plain label slot. Reading it before any assignment returns whatever the backing
        /// field holds, null for an unset reference field.
        /// </summary>
        internal virtual Label fun_LabelFunId
        {
            [DebuggerNonUserCode()]
            get
            {
                return this._fun_LabelFunId;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            [DebuggerNonUserCode()]
            set
            {
                this._fun_LabelFunId = value;
            }
        }

        /// <summary>
        /// Reference to a tab page container. Assigning a different page here does not move any of
        /// the controls below onto it; parentage is held by the page's own Controls collection.
        /// </summary>
        internal virtual TabPage TabPageTrans
        {
            [DebuggerNonUserCode()]
            get
            {
                return this._TabPageTrans;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            [DebuggerNonUserCode()]
            set
            {
                this._TabPageTrans = value;
            }
        }

        /// <summary>
        /// Button slot that carries ButtonClrTransLogs_Click from the replaced button to the new
        /// one on every set.
        /// </summary>
        internal virtual Button ButtonClrTransLogs
        {
            [DebuggerNonUserCode()]
            get
            {
                return this._ButtonClrTransLogs;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            [DebuggerNonUserCode()]
            set
            {
                // A fresh delegate is created per call. Equality by method and target lets the
                // removal below match the subscription made on an earlier set.
                System.EventHandler handler = new System.EventHandler(ButtonClrTransLogs_Click);
                // Skipped when no button has been stored yet, so the first set only subscribes.
                if ((this._ButtonClrTransLogs != null))
                    this._ButtonClrTransLogs.Click -= handler;
                this._ButtonClrTransLogs = value;
                // A null value leaves the handler attached to no button at all.
                if ((this._ButtonClrTransLogs != null))
                    this._ButtonClrTransLogs.Click += handler;
            }
        }

        /// <summary>
        /// Date picker stored without ValueChanged wiring, so changing its date triggers nothing
        /// through these accessors. Its Value is only seen when other code reads it.
        /// </summary>
        internal virtual DateTimePicker tr_DateTimePickerTo
        {
            [DebuggerNonUserCode()]
            get
            {
                return this._tr_DateTimePickerTo;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            [DebuggerNonUserCode()]
            set
            {
                this._tr_DateTimePickerTo = value;
            }
        }

        /// <summary>
        /// Second date picker with the same plain storage as tr_DateTimePickerTo. Nothing here
        /// links or orders the two values.
        /// </summary>
        internal virtual DateTimePicker tr_DateTimePickerFrom
        {
            [DebuggerNonUserCode()]
            get
            {
                return this._tr_DateTimePickerFrom;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            [DebuggerNonUserCode()]
            set
            {
                this._tr_DateTimePickerFrom = value;
            }
        }

        /// <summary>
        /// Button slot that keeps ButtonGetTransactionLogs_Click attached to the current button
        /// only.
        /// </summary>
        internal virtual Button ButtonGetTransactionLogs
        {
            [DebuggerNonUserCode()]
            get
            {
                return this._ButtonGetTransactionLogs;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            [DebuggerNonUserCode()]
            set
            {
                // The handler delegate is rebuilt on each set. Removal still works because the new
                // delegate compares equal to the one subscribed before.
                System.EventHandler handler = new System.EventHandler(ButtonGetTransactionLogs_Click);
                if ((this._ButtonGetTransactionLogs != null))
                    this._ButtonGetTransactionLogs.Click -= handler;
                // Swapping the field between unsubscribe and subscribe is what moves the handler.
                // Reversing these steps would leave the old button subscribed and the new one
                // without a handler.
                this._ButtonGetTransactionLogs = value;
                if ((this._ButtonGetTransactionLogs != null))
                    this._ButtonGetTransactionLogs.Click += handler;
            }
        }

        /// <summary>
        /// Label slot with no event wiring.
        /// </summary>
        internal virtual Label tr_LabelToDateTime
        {
            [DebuggerNonUserCode()]
            get
            {
                return this._tr_LabelToDateTime;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            [DebuggerNonUserCode()]
            set
            {
                this._tr_LabelToDateTime = value;
            }
        }

        /// <summary>
        /// Label slot stored exactly like tr_LabelToDateTime.
        /// </summary>
        internal virtual Label tr_LabelFromDateTime
        {
            [DebuggerNonUserCode()]
            get
            {
                return this._tr_LabelFromDateTime;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            [DebuggerNonUserCode()]
            set
            {
                this._tr_LabelFromDateTime = value;
            }
        }

        /// <summary>
        /// Tab page reference for the net_ controls. A set replaces only this reference.
        /// </summary>
        internal virtual TabPage TabPageNetwork
        {
            [DebuggerNonUserCode()]
            get
            {
                return this._TabPageNetwork;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            [DebuggerNonUserCode()]
            set
            {
                this._TabPageNetwork = value;
            }
        }

        /// <summary>
        /// Text box stored with no TextChanged wiring. Edits to its text raise nothing handled
        /// here; the text is used only when other code reads it.
        /// </summary>
        internal virtual TextBox net_TextBoxComPwd
        {
            [DebuggerNonUserCode()]
            get
            {
                return this._net_TextBoxComPwd;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            [DebuggerNonUserCode()]
            set
            {
                this._net_TextBoxComPwd = value;
            }
        }

        /// <summary>
        /// Plain text box slot. Its content is not checked or parsed by these accessors.
        /// </summary>
        internal virtual TextBox net_TextBoxGateWay
        {
            [DebuggerNonUserCode()]
            get
            {
                return this._net_TextBoxGateWay;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            [DebuggerNonUserCode()]
            set
            {
                this._net_TextBoxGateWay = value;
            }
        }

        /// <summary>
        /// Plain text box slot, stored and returned without any conversion of its text.
        /// </summary>
        internal virtual TextBox net_TextBoxSubNet
        {
            [DebuggerNonUserCode()]
            get
            {
                return this._net_TextBoxSubNet;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            [DebuggerNonUserCode()]
            set
            {
                this._net_TextBoxSubNet = value;
            }
        }

        /// <summary>
        /// Plain text box slot. Setting it does not copy text from the previous control to the new
        /// one.
        /// </summary>
        internal virtual TextBox net_TextBoxIpAdd
        {
            [DebuggerNonUserCode()]
            get
            {
                return this._net_TextBoxIpAdd;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            [DebuggerNonUserCode()]
            set
            {
                this._net_TextBoxIpAdd = value;
            }
        }

        /// <summary>
        /// Label slot with no event wiring.
        /// </summary>
        internal virtual Label net_LabelComPwd
        {
            [DebuggerNonUserCode()]
            get
            {
                return this._net_LabelComPwd;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            [DebuggerNonUserCode()]
            set
            {
                this._net_LabelComPwd = value;
            }
        }

        /// <summary>
        /// Button slot that keeps net_ButtonSetNet_Click attached to whichever button is stored
        /// here.
        /// </summary>
        internal virtual Button net_ButtonSetNet
        {
            [DebuggerNonUserCode()]
            get
            {
                return this._net_ButtonSetNet;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            [DebuggerNonUserCode()]
            set
            {
                // The delegate is created anew per set and matched by method and target when
                // removed from the previous button.
                System.EventHandler handler = new System.EventHandler(net_ButtonSetNet_Click);
                if ((this._net_ButtonSetNet != null))
                    this._net_ButtonSetNet.Click -= handler;
                // The stored button changes between the two null-checked steps, so each step acts
                // on the right control.
                this._net_ButtonSetNet = value;
                if ((this._net_ButtonSetNet != null))
                    this._net_ButtonSetNet.Click += handler;
            }
        }

        /// <summary>
        /// Button slot that keeps net_ButtonGetNet_Click attached to the stored button.
        /// </summary>
        internal virtual Button net_ButtonGetNet
        {
            [DebuggerNonUserCode()]
            get
            {
                return this._net_ButtonGetNet;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            [DebuggerNonUserCode()]
            set
            {
                // A new delegate is built on each set. It still unsubscribes the earlier one
                // because both wrap the same method on the same form.
                System.EventHandler handler = new System.EventHandler(net_ButtonGetNet_Click);
                if ((this._net_ButtonGetNet != null))
                    this._net_ButtonGetNet.Click -= handler;
                this._net_ButtonGetNet = value;
                // Subscribes only when a non-null button was assigned. Assigning null leaves
                // net_ButtonGetNet_Click with no source of clicks.
                if ((this._net_ButtonGetNet != null))
                    this._net_ButtonGetNet.Click += handler;
            }
        }

        /// <summary>
        /// Label slot, stored without event wiring.
        /// </summary>
        internal virtual Label net_LabelGateWay
        {
            [DebuggerNonUserCode()]
            get
            {
                return this._net_LabelGateWay;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            [DebuggerNonUserCode()]
            set
            {
                this._net_LabelGateWay = value;
            }
        }

        /// <summary>
        /// Label slot, stored without event wiring.
        /// </summary>
        internal virtual Label net_LabelSubNet
        {
            [DebuggerNonUserCode()]
            get
            {
                return this._net_LabelSubNet;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            [DebuggerNonUserCode()]
            set
            {
                this._net_LabelSubNet = value;
            }
        }

        /// <summary>
        /// Label slot. Like every setter here, assigning it locks the form instance for the
        /// duration of the store.
        /// </summary>
        internal virtual Label net_LabelIpAdd
        {
            [DebuggerNonUserCode()]
            get
            {
                return this._net_LabelIpAdd;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            [DebuggerNonUserCode()]
            set
            {
                this._net_LabelIpAdd = value;
            }
        }

        /// <summary>
        /// Tab page reference for the web_ controls. Assigning it does not reparent them.
        /// </summary>
        internal virtual TabPage TabPageWebServer
        {
            [DebuggerNonUserCode()]
            get
            {
                return this._TabPageWebServer;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            [DebuggerNonUserCode()]
            set
            {
                this._TabPageWebServer = value;
            }
        }

        /// <summary>
        /// Combo box stored without SelectedIndexChanged wiring. A change of selection triggers
        /// nothing through these accessors, and its items are not filled here.
        /// </summary>
        internal virtual ComboBox web_ComboBoxFpAuth
        {
            [DebuggerNonUserCode()]
            get
            {
                return this._web_ComboBoxFpAuth;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            [DebuggerNonUserCode()]
            set
            {
                this._web_ComboBoxFpAuth = value;
            }
        }

        /// <summary>
        /// Check box stored without CheckedChanged wiring. Toggling it runs no code from this
        /// property.
        /// </summary>
        internal virtual CheckBox web_CheckedCacheUsers
        {
            [DebuggerNonUserCode()]
            get
            {
                return this._web_CheckedCacheUsers;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            [DebuggerNonUserCode()]
            set
            {
                this._web_CheckedCacheUsers = value;
            }
        }

        /// <summary>
        /// Label slot with no event wiring.
        /// </summary>
        internal virtual Label web_LabelFpAuth
        {
            [DebuggerNonUserCode()]
            get
            {
                return this._web_LabelFpAuth;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            [DebuggerNonUserCode()]
            set
            {
                this._web_LabelFpAuth = value;
            }
        }

        /// <summary>
        /// Check box slot. Its Checked state is not linked to the proxy text boxes below, so those
        /// stay editable regardless of it unless other code changes that.
        /// </summary>
        internal virtual CheckBox web_CheckedBxEnableProxy
        {
            [DebuggerNonUserCode()]
            get
            {
                return this._web_CheckedBxEnableProxy;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            [DebuggerNonUserCode()]
            set
            {
                this._web_CheckedBxEnableProxy = value;
            }
        }

        /// <summary>
        /// Check box slot stored and returned as is, with no CheckedChanged handler attached.
        /// </summary>
        internal virtual CheckBox web_CheckedBxEnable
        {
            [DebuggerNonUserCode()]
            get
            {
                return this._web_CheckedBxEnable;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            [DebuggerNonUserCode()]
            set
            {
                this._web_CheckedBxEnable = value;
            }
        }

        /// <summary>
        /// Text box slot. Its text is not parsed as a number or range-checked by these accessors.
        /// </summary>
        internal virtual TextBox web_TextBoxProxyPort
        {
            [DebuggerNonUserCode()]
            get
            {
                return this._web_TextBoxProxyPort;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            [DebuggerNonUserCode()]
            set
            {
                this._web_TextBoxProxyPort = value;
            }
        }

        /// <summary>
        /// Text box slot with no validation of its text.
        /// </summary>
        internal virtual TextBox web_TextBoxProxyIp
        {
            [DebuggerNonUserCode()]
            get
            {
                return this._web_TextBoxProxyIp;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            [DebuggerNonUserCode()]
            set
            {
                this._web_TextBoxProxyIp = value;
            }
        }

        /// <summary>
        /// Text box slot with no TextChanged wiring.
        /// </summary>
        internal virtual TextBox web_TextBoxServerAdd
        {
            [DebuggerNonUserCode()]
            get
            {
                return this._web_TextBoxServerAdd;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            [DebuggerNonUserCode()]
            set
            {
                this._web_TextBoxServerAdd = value;
            }
        }

        /// <summary>
        /// Label slot with no event wiring.
        /// </summary>
        internal virtual Label web_LabelProxyAdd
        {
            [DebuggerNonUserCode()]
            get
            {
                return this._web_LabelProxyAdd;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            [DebuggerNonUserCode()]
            set
            {
                this._web_LabelProxyAdd = value;
            }
        }

        /// <summary>
        /// Button slot that keeps web_ButtonSetWeb_Click attached to the current button.
        /// </summary>
        internal virtual Button web_ButtonSetWeb
        {
            [DebuggerNonUserCode()]
            get
            {
                return this._web_ButtonSetWeb;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            [DebuggerNonUserCode()]
            set
            {
                // The delegate is rebuilt per set. Delegate equality by method and target lets the
                // removal find the earlier subscription.
                System.EventHandler handler = new System.EventHandler(web_ButtonSetWeb_Click);
                if ((this._web_ButtonSetWeb != null))
                    this._web_ButtonSetWeb.Click -= handler;
                this._web_ButtonSetWeb = value;
                // The subscribe runs only for a non-null button, so assigning null ends up with
                // the handler detached everywhere.
                if ((this._web_ButtonSetWeb != null))
                    this._web_ButtonSetWeb.Click += handler;
            }
        }

        /// <summary>
        /// Button slot that keeps web_ButtonGetWeb_Click attached to the current button.
        /// </summary>
        internal virtual Button web_ButtonGetWeb
        {
            [DebuggerNonUserCode()]
            get
            {
                return this._web_ButtonGetWeb;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            [DebuggerNonUserCode()]
            set
            {
                // A fresh delegate per set still matches the earlier subscription when removed.
                System.EventHandler handler = new System.EventHandler(web_ButtonGetWeb_Click);
                if ((this._web_ButtonGetWeb != null))
                    this._web_ButtonGetWeb.Click -= handler;
                // The field swap between the two steps moves the handler from the old button to
                // the new one.
                this._web_ButtonGetWeb = value;
                if ((this._web_ButtonGetWeb != null))
                    this._web_ButtonGetWeb.Click += handler;
            }
        }

        /// <summary>
        /// Label slot with no event wiring.
        /// </summary>
        internal virtual Label web_LabelServerAdd
        {
            [DebuggerNonUserCode()]
            get
            {
                return this._web_LabelServerAdd;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            [DebuggerNonUserCode()]
            set
            {
                this._web_LabelServerAdd = value;
            }
        }

        /// <summary>
        /// Tab page reference for the gprs_ controls. A set replaces only this reference.
        /// </summary>
        internal virtual TabPage TabPageGPRS
        {
            [DebuggerNonUserCode()]
            get
            {
                return this._TabPageGPRS;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            [DebuggerNonUserCode()]
            set
            {
                this._TabPageGPRS = value;
            }
        }

        /// <summary>
        /// Button slot that keeps gprs_ButtonSetGPRS_Click attached to the stored button.
        /// </summary>
        internal virtual Button gprs_ButtonSetGPRS
        {
            [DebuggerNonUserCode()]
            get
            {
                return this._gprs_ButtonSetGPRS;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            [DebuggerNonUserCode()]
            set
            {
                // A new delegate is built on each set, and equality by method and target makes the
                // unsubscribe below effective.
                System.EventHandler handler = new System.EventHandler(gprs_ButtonSetGPRS_Click);
                if ((this._gprs_ButtonSetGPRS != null))
                    this._gprs_ButtonSetGPRS.Click -= handler;
                this._gprs_ButtonSetGPRS = value;
                // Assigning the same button twice removes the handler and re-adds it, so the
                // button still fires it exactly once per click.
                if ((this._gprs_ButtonSetGPRS != null))
                    this._gprs_ButtonSetGPRS.Click += handler;
            }
        }

        /// <summary>
        /// Button slot that keeps gprs_ButtonGetGPRS_Click attached to the stored button.
        /// </summary>
        internal virtual Button gprs_ButtonGetGPRS
        {
            [DebuggerNonUserCode()]
            get
            {
                return this._gprs_ButtonGetGPRS;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            [DebuggerNonUserCode()]
            set
            {
                // The delegate is recreated per set and matched on removal by method and target.
                System.EventHandler handler = new System.EventHandler(gprs_ButtonGetGPRS_Click);
                if ((this._gprs_ButtonGetGPRS != null))
                    this._gprs_ButtonGetGPRS.Click -= handler;
                this._gprs_ButtonGetGPRS = value;
                // A null assignment skips this subscribe, leaving the handler attached to no
                // button.
                if ((this._gprs_ButtonGetGPRS != null))
                    this._gprs_ButtonGetGPRS.Click += handler;
            }
        }

        /// <summary>
        /// Text box slot. Its text is stored and returned through the control only; these accessors
        /// hold no copy of it.
        /// </summary>
        internal virtual TextBox gprs_TextBoxPass
        {
            [DebuggerNonUserCode()]
            get
            {
                return this._gprs_TextBoxPass;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            [DebuggerNonUserCode()]
            set
            {
                this._gprs_TextBoxPass = value;
            }
        }

        /// <summary>
        /// Text box slot with no TextChanged wiring.
        /// </summary>
        internal virtual TextBox gprs_TextBoxUserName
        {
            [DebuggerNonUserCode()]
            get
            {
                return this._gprs_TextBoxUserName;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            [DebuggerNonUserCode()]
            set
            {
                this._gprs_TextBoxUserName = value;
            }
        }

        /// <summary>
        /// Text box slot. Its text is not validated by these accessors.
        /// </summary>
        internal virtual TextBox gprs_TextBoxAccessNo
        {
            [DebuggerNonUserCode()]
            get
            {
                return this._gprs_TextBoxAccessNo;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            [DebuggerNonUserCode()]
            set
            {
                this._gprs_TextBoxAccessNo = value;
            }
        }

        /// <summary>
        /// Text box slot with no event wiring.
        /// </summary>
        internal virtual TextBox gprs_TextBoxAPNname
        {
            [DebuggerNonUserCode()]
            get
            {
                return this._gprs_TextBoxAPNname;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            [DebuggerNonUserCode()]
            set
            {
                this._gprs_TextBoxAPNname = value;
            }
        }

        /// <summary>
        /// Label slot named grps_LabelPass, unlike the gprs_ prefix of its neighbours. It carries
        /// no event wiring.
        /// </summary>
        internal virtual Label grps_LabelPass
        {
            [DebuggerNonUserCode()]
            get
            {
                return this._grps_LabelPass;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            [DebuggerNonUserCode()]
            set
            {
                this._grps_LabelPass = value;
            }
        }

        /// <summary>
        /// Label slot with no event wiring.
        /// </summary>
        internal virtual Label gprs_LabelUserName
        {
            [DebuggerNonUserCode()]
            get
            {
                return this._gprs_LabelUserName;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            [DebuggerNonUserCode()]
            set
            {
                this._gprs_LabelUserName = value;
            }
        }

        /// <summary>
        /// Label slot with no event wiring.
        /// </summary>
        internal virtual Label gprs_LabelAccessNo
        {
            [DebuggerNonUserCode()]
            get
            {
                return this._gprs_LabelAccessNo;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            [DebuggerNonUserCode()]
            set
            {
                this._gprs_LabelAccessNo = value;
            }
        }

        /// <summary>
        /// Label slot with no event wiring.
        /// </summary>
        internal virtual Label gprs_LabelAPNName
        {
            [DebuggerNonUserCode()]
            get
            {
                return this._gprs_LabelAPNName;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            [DebuggerNonUserCode()]
            set
            {
                this._gprs_LabelAPNName = value;
            }
        }

        /// <summary>
        /// Tab page reference for the Wi-Fi controls. Assigning it does not reparent them.
        /// </summary>
        internal virtual TabPage TabPageWifi
        {
            [DebuggerNonUserCode()]
            get
            {
                return this._TabPageWifi;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            [DebuggerNonUserCode()]
            set
            {
                this._TabPageWifi = value;
            }
        }

        /// <summary>
        /// Button slot that keeps btnSetWifi_Click attached to the current button.
        /// </summary>
        internal virtual Button btnSetWifi
        {
            [DebuggerNonUserCode()]
            get
            {
                return this._btnSetWifi;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            [DebuggerNonUserCode()]
            set
            {
                // A fresh delegate per set still removes the earlier subscription, since delegate
                // equality compares method and target.
                System.EventHandler handler = new System.EventHandler(btnSetWifi_Click);
                if ((this._btnSetWifi != null))
                    this._btnSetWifi.Click -= handler;
                this._btnSetWifi = value;
                // Subscribes only when a non-null button was assigned.
                if ((this._btnSetWifi != null))
                    this._btnSetWifi.Click += handler;
            }
        }

        /// <summary>
        /// Button slot that keeps btnGetWifi_Click attached to the current button.
        /// </summary>
        internal virtual Button btnGetWifi
        {
            [DebuggerNonUserCode()]
            get
            {
                return this._btnGetWifi;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            [DebuggerNonUserCode()]
            set
            {
                // The delegate is rebuilt per set and matched when removed from the previous
                // button.
                System.EventHandler handler = new System.EventHandler(btnGetWifi_Click);
                if ((this._btnGetWifi != null))
                    this._btnGetWifi.Click -= handler;
                // Swapping the field between the two steps moves the handler from the old button
                // to the new one.
                this._btnGetWifi = value;
                if ((this._btnGetWifi != null))
                    this._btnGetWifi.Click += handler;
            }
        }

        /// <summary>
        /// Text box slot. No masking or other property is set by these accessors; they only store
        /// the reference.
        /// </summary>
        internal virtual TextBox txtWifiPassword
        {
            [DebuggerNonUserCode()]
            get
            {
                return this._txtWifiPassword;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            [DebuggerNonUserCode()]
            set
            {
                this._txtWifiPassword = value;
            }
        }

        /// <summary>
        /// Text box slot with no TextChanged wiring.
        /// </summary>
        internal virtual TextBox txtWifiSSID
        {
            [DebuggerNonUserCode()]
            get
            {
                return this._txtWifiSSID;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            [DebuggerNonUserCode()]
            set
            {
                this._txtWifiSSID = value;
            }
        }

        /// <summary>
        /// Label slot with no event wiring.
        /// </summary>
        internal virtual Label Label5
        {
            [DebuggerNonUserCode()]
            get
            {
                return this._Label5;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            [DebuggerNonUserCode()]
            set
            {
                this._Label5 = value;
            }
        }

        /// <summary>
        /// Label slot with no event wiring.
        /// </summary>
        internal virtual Label Label6
        {
            [DebuggerNonUserCode()]
            get
            {
                return this._Label6;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            [DebuggerNonUserCode()]
            set
            {
                this._Label6 = value;
            }
        }

        /// <summary>
        /// Tab page reference for the device_ controls. A set replaces only this reference.
        /// </summary>
        internal virtual TabPage TabPageDeviceSet
        {
            [DebuggerNonUserCode()]
            get
            {
                return this._TabPageDeviceSet;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            [DebuggerNonUserCode()]
            set
            {
                this._TabPageDeviceSet = value;
            }
        }

        /// <summary>
        /// Combo box slot. No items are filled and no selection handler is wired through this
        /// property.
        /// </summary>
        internal virtual ComboBox device_ComboBoxCardReaderType
        {
            [DebuggerNonUserCode()]
            get
            {
                return this._device_ComboBoxCardReaderType;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            [DebuggerNonUserCode()]
            set
            {
                this._device_ComboBoxCardReaderType = value;
            }
        }

        /// <summary>
        /// Label slot with no event wiring.
        /// </summary>
        internal virtual Label device_LabelCardReaderType
        {
            [DebuggerNonUserCode()]
            get
            {
                return this._device_LabelCardReaderType;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            [DebuggerNonUserCode()]
            set
            {
                this._device_LabelCardReaderType = value;
            }
        }

        /// <summary>
        /// Text box slot. Its text is not converted to a number or range-checked by these
        /// accessors.
        /// </summary>
        internal virtual TextBox device_TextBoxDevId
        {
            [DebuggerNonUserCode()]
            get
            {
                return this._device_TextBoxDevId;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            [DebuggerNonUserCode()]
            set
            {
                this._device_TextBoxDevId = value;
            }
        }

        /// <summary>
        /// Text box slot stored without validation. Any numeric limits on its content are not
        /// enforced here.
        /// </summary>
        internal virtual TextBox device_TextBoxFpMatchTh
        {
            [DebuggerNonUserCode()]
            get
            {
                return this._device_TextBoxFpMatchTh;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            [DebuggerNonUserCode()]
            set
            {
                this._device_TextBoxFpMatchTh = value;
            }
        }

        /// <summary>
        /// Text box slot with no TextChanged wiring.
        /// </summary>
        internal virtual TextBox device_TextBoxPunchInterval
        {
            [DebuggerNonUserCode()]
            get
            {
                return this._device_TextBoxPunchInterval;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            [DebuggerNonUserCode()]
            set
            {
                this._device_TextBoxPunchInterval = value;
            }
        }

        /// <summary>
        /// Text box slot. Its text is neither parsed nor checked here.
        /// </summary>
        internal virtual TextBox device_TextBoxDoorOpenTime
        {
            [DebuggerNonUserCode()]
            get
            {
                return this._device_TextBoxDoorOpenTime;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            [DebuggerNonUserCode()]
            set
            {
                this._device_TextBoxDoorOpenTime = value;
            }
        }

        /// <summary>
        /// Text box slot with no event wiring.
        /// </summary>
        internal virtual TextBox device_TextBoxShutDownWait
        {
            [DebuggerNonUserCode()]
            get
            {
                return this._device_TextBoxShutDownWait;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            [DebuggerNonUserCode()]
            set
            {
                this._device_TextBoxShutDownWait = value;
            }
        }

        /// <summary>
        /// Text box slot with no event wiring.
        /// </summary>
        internal virtual TextBox device_TextBoxLCDwait
        {
            [DebuggerNonUserCode()]
            get
            {
                return this._device_TextBoxLCDwait;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            [DebuggerNonUserCode()]
            set
            {
                this._device_TextBoxLCDwait = value;
            }
        }

        /// <summary>
        /// Text box slot with no event wiring.
        /// </summary>
        internal virtual TextBox device_TextBoxSrwait
        {
            [DebuggerNonUserCode()]
            get
            {
                return this._device_TextBoxSrwait;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            [DebuggerNonUserCode()]
            set
            {
                this._device_TextBoxSrwait = value;
            }
        }

        /// <summary>
        /// Label slot with no event wiring.
        /// </summary>
        internal virtual Label device_LabelDevId
        {
            [DebuggerNonUserCode()]
            get
            {
                return this._device_LabelDevId;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            [DebuggerNonUserCode()]
            set
            {
                this._device_LabelDevId = value;
            }
        }

        /// <summary>
        /// Label slot. Like every property in this class, setting it takes the lock on the form
        /// instance, while reading it takes none.
        /// </summary>
        internal virtual Label device_LabelMatchTh
        {
            [DebuggerNonUserCode()]
            get
            {
                return this._device_LabelMatchTh;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            [DebuggerNonUserCode()]
            set
            {
                this._device_LabelMatchTh = value;
            }
        }
    }
}
