/*
 * Hosts a COM ActiveX control in a Windows Forms AxHost so that a form can read and set its
 * properties, call its methods and receive its events. The base constructor creates the control
 * from the CLSID. AttachInterfaces then casts the created object to the _xkeys interface and
 * stores it in ocx. CreateSink connects an AxxkeysEventMulticaster to the control's __xkeys event
 * interface. Every property and method forwards to ocx and throws InvalidActiveXStateException
 * while ocx is null. Events travel from the control into the multicaster, which wraps the
 * arguments in small event objects and calls the matching RaiseOn method on this wrapper.
 */
using System;
using System.Windows.Forms;
using System.ComponentModel;
using System.Runtime.InteropServices;
namespace AxVelriLin
{
	/// <summary>
	/// Represents an ActiveX Control (AxHost) wrapper class generated for the 'xkeys' ActiveX control.
	/// </summary>
	[DefaultEvent("ButtonChange")]
	[DesignTimeVisible(true)]
	[ClsidAttribute("{cdb0a18c-1657-433c-92ff-8d42bad8d6ff}")] 
	public  class Axxkeys : AxHost
	{
		
		/// <summary>
		/// Typed COM interface to the running control; it is null until AttachInterfaces succeeds,
		/// and each member below checks it before forwarding.
		/// </summary>
		private VelriLin._xkeys ocx;
		/// <summary>
		/// Sink object created in CreateSink and handed to the connection point; it turns the
		/// control's event calls into RaiseOn calls on this wrapper.
		/// </summary>
		private AxxkeysEventMulticaster eventMulticaster;
		/// <summary>
		/// Connection-point handle that DetachSink uses to disconnect the sink; it stays null if
		/// CreateSink failed before assigning it.
		/// </summary>
		private AxHost.ConnectionPointCookie cookie;
		/// <summary>
		/// Passes the same CLSID as the ClsidAttribute, so AxHost creates this COM class.
		/// </summary>
		public Axxkeys() : base("cdb0a18c-1657-433c-92ff-8d42bad8d6ff")
		{
		}

        
		/// <summary>
		/// Read-only property that forwards to the control; hidden from designer serialization, so
		/// its value is never written into form code. Like every member here, it throws if called
		/// before the control exists or after creation failed.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(1745027089)]
		public virtual int ReadSize
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new AxHost.InvalidActiveXStateException("ReadSize", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.ReadSize;

			}
		}
        
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(1745027088)]
		public virtual int WriteSize
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new AxHost.InvalidActiveXStateException("WriteSize", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.WriteSize;

			}
		}
        
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(1745027087)]
		public virtual int DeviceCnt
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new AxHost.InvalidActiveXStateException("DeviceCnt", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.DeviceCnt;

			}
		}
        
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(1745027086)]
		public virtual bool Opened
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new AxHost.InvalidActiveXStateException("Opened", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.Opened;

			}
		}
        
		/// <summary>
		/// Typed with the control's own DeviceType enum; both the getter and the setter forward
		/// directly, with no validation in the wrapper.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(1745027085)]
		public virtual VelriLin.DeviceType DeviceName
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new AxHost.InvalidActiveXStateException("DeviceName", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.DeviceName;

			}
			set
			{
				if ((this.ocx == null))
				{
					throw new AxHost.InvalidActiveXStateException("DeviceName", AxHost.ActiveXInvokeKind.PropertySet);
				}
				this.ocx.DeviceName = value;

			}
		}
        
		/// <summary>
		/// Typed as object, so callers must cast what they read; the wrapper does no conversion in
		/// either direction.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(1745027084)]
		public virtual object ProductID
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new AxHost.InvalidActiveXStateException("ProductID", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.ProductID;

			}
			set
			{
				if ((this.ocx == null))
				{
					throw new AxHost.InvalidActiveXStateException("ProductID", AxHost.ActiveXInvokeKind.PropertySet);
				}
				this.ocx.ProductID = value;

			}
		}
        
        /// <summary>
        /// Unlike the other properties, Browsable(false) keeps this one out of the property grid;
        /// it is still readable and writable from code.
        /// </summary>
        [Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(1745027083)]
		public virtual short UnitID
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new AxHost.InvalidActiveXStateException("UnitID", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.UnitID;

			}
			set
			{
				if ((this.ocx == null))
				{
					throw new AxHost.InvalidActiveXStateException("UnitID", AxHost.ActiveXInvokeKind.PropertySet);
				}
				this.ocx.UnitID = value;

			}
		}
        
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(1745027082)]
		public virtual int TargetID
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new AxHost.InvalidActiveXStateException("TargetID", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.TargetID;

			}
			set
			{
				if ((this.ocx == null))
				{
					throw new AxHost.InvalidActiveXStateException("TargetID", AxHost.ActiveXInvokeKind.PropertySet);
				}
				this.ocx.TargetID = value;

			}
		}
        
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(1745027081)]
		public virtual bool GreenLED
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new AxHost.InvalidActiveXStateException("GreenLED", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.GreenLED;

			}
			set
			{
				if ((this.ocx == null))
				{
					throw new AxHost.InvalidActiveXStateException("GreenLED", AxHost.ActiveXInvokeKind.PropertySet);
				}
				this.ocx.GreenLED = value;

			}
		}
        
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(1745027080)]
		public virtual bool RedLED
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new AxHost.InvalidActiveXStateException("RedLED", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.RedLED;

			}
			set
			{
				if ((this.ocx == null))
				{
					throw new AxHost.InvalidActiveXStateException("RedLED", AxHost.ActiveXInvokeKind.PropertySet);
				}
				this.ocx.RedLED = value;

			}
		}
        
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(1745027079)]
		public virtual bool Backlight
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new AxHost.InvalidActiveXStateException("Backlight", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.Backlight;

			}
			set
			{
				if ((this.ocx == null))
				{
					throw new AxHost.InvalidActiveXStateException("Backlight", AxHost.ActiveXInvokeKind.PropertySet);
				}
				this.ocx.Backlight = value;

			}
		}
        
		/// <summary>
		/// Forwards to the control's Text member under the name CtlText, leaving the inherited
		/// Control.Text member as it is.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(1745027078)]
		public virtual string CtlText
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new AxHost.InvalidActiveXStateException("CtlText", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.Text;

			}
			set
			{
				if ((this.ocx == null))
				{
					throw new AxHost.InvalidActiveXStateException("CtlText", AxHost.ActiveXInvokeKind.PropertySet);
				}
				this.ocx.Text = value;

			}
		}
        
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(1745027076)]
		public virtual short ProgSw
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new AxHost.InvalidActiveXStateException("ProgSw", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.ProgSw;

			}
			set
			{
				if ((this.ocx == null))
				{
					throw new AxHost.InvalidActiveXStateException("ProgSw", AxHost.ActiveXInvokeKind.PropertySet);
				}
				this.ocx.ProgSw = value;

			}
		}
        
		/// <summary>
		/// Xtol, Ytol, Ztol and Jogtol follow the same check-and-forward pattern with short values;
		/// no range is enforced here, so any short goes straight to the control.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(1745027075)]
		public virtual short Xtol
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new AxHost.InvalidActiveXStateException("Xtol", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.Xtol;

			}
			set
			{
				if ((this.ocx == null))
				{
					throw new AxHost.InvalidActiveXStateException("Xtol", AxHost.ActiveXInvokeKind.PropertySet);
				}
				this.ocx.Xtol = value;

			}
		}
        
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(1745027074)]
		public virtual short Ytol
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new AxHost.InvalidActiveXStateException("Ytol", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.Ytol;

			}
			set
			{
				if ((this.ocx == null))
				{
					throw new AxHost.InvalidActiveXStateException("Ytol", AxHost.ActiveXInvokeKind.PropertySet);
				}
				this.ocx.Ytol = value;

			}
		}
        
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(1745027073)]
		public virtual short Ztol
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new AxHost.InvalidActiveXStateException("Ztol", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.Ztol;

			}
			set
			{
				if ((this.ocx == null))
				{
					throw new AxHost.InvalidActiveXStateException("Ztol", AxHost.ActiveXInvokeKind.PropertySet);
				}
				this.ocx.Ztol = value;

			}
		}
        
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(1745027072)]
		public virtual short Jogtol
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new AxHost.InvalidActiveXStateException("Jogtol", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.Jogtol;

			}
			set
			{
				if ((this.ocx == null))
				{
					throw new AxHost.InvalidActiveXStateException("Jogtol", AxHost.ActiveXInvokeKind.PropertySet);
				}
				this.ocx.Jogtol = value;

			}
		}

		
		
		
		
		/// <summary>
		/// Each event below fires only through its RaiseOn method, and the multicaster calls that
		/// method when the control reports the event.
		/// </summary>
		public event System.EventHandler Unplug;
		public event __xkeys_ProgSwitchChangeEventHandler ProgSwitchChange;
		
		
		public event System.EventHandler SwiperError;
		
		
		public event __xkeys_SwiperEventHandler Swiper;
		public event __xkeys_JoystickChangeEventHandler JoystickChange;
		
		
		public event __xkeys_JogChangeEventHandler JogChange;
		
		
		public event __xkeys_ShuttleChangeEventHandler ShuttleChange;
		
		
		/// <summary>
		/// ButtonChange is named in DefaultEvent, so it is the event the designer picks by default
		/// for this control.
		/// </summary>
		public event __xkeys_ButtonChangeEventHandler ButtonChange;
		
		/// <summary>
		/// The index is passed by ref, so any value the control writes back is visible to the
		/// caller after the call.
		/// </summary>
		public virtual byte get_ByteVal(ref short index)
		{
			if ((this.ocx == null))
			{
				throw new AxHost.InvalidActiveXStateException("get_ByteVal", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return this.ocx.get_ByteVal(ref index);
		}
		
		/// <summary>
		/// Returns whatever object the control gives back; the wrapper does not interpret it.
		/// </summary>
		public virtual object Restart()
		{
			if ((this.ocx == null))
			{
				throw new AxHost.InvalidActiveXStateException("Restart", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return this.ocx.Restart();
		}
		
		/// <summary>
		/// Both index and state go to the control unchecked; the wrapper applies no range test.
		/// </summary>
		public virtual void SetLED(short index, short state)
		{
			if ((this.ocx == null))
			{
				throw new AxHost.InvalidActiveXStateException("SetLED", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			this.ocx.SetLED(index, state);
		}
		
		/// <summary>
		/// newUID is passed by ref, and the bool result comes straight from the control.
		/// </summary>
		public virtual bool WriteUnitID(ref short newUID)
		{
			if ((this.ocx == null))
			{
				throw new AxHost.InvalidActiveXStateException("WriteUnitID", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return this.ocx.WriteUnitID(ref newUID);
		}

        /// <summary>
        /// Relies on ocx already being set. Any exception is swallowed, so if connecting fails the
        /// wrapper keeps working but never raises events.
        /// </summary>
        protected override void CreateSink()
        {
            try
            {
                eventMulticaster = new AxxkeysEventMulticaster(this);
                // typeof(VelriLin.__xkeys) selects the outgoing interface whose calls the
                // multicaster receives.
                cookie = new AxHost.ConnectionPointCookie(this.ocx, eventMulticaster, typeof(VelriLin.__xkeys));
            }
            catch (Exception)
            {
            }

        }
        /// <summary>
        /// Undoes CreateSink. If cookie is null because connecting failed, the resulting
        /// NullReferenceException is caught, so teardown does not throw.
        /// </summary>
        protected override void DetachSink()
        {
            try
            {
                cookie.Disconnect();
            }
            catch (Exception)
            {
            }
        }
        /// <summary>
        /// Fills ocx from the created control; until this succeeds, every property and method
        /// throws InvalidActiveXStateException.
        /// </summary>
        protected override void AttachInterfaces()
        {
            try
            {
                // If the cast fails, the exception is swallowed and ocx stays null, so failures
                // show up later as InvalidActiveXStateException rather than here.
                ocx = (VelriLin._xkeys)this.GetOcx();
            }
            catch (Exception)
            {
            }
        }
		/// <summary>
		/// With no subscribers the event is null and the call does nothing. The sender is the
		/// wrapper itself, because the multicaster passes its parent.
		/// </summary>
		internal void RaiseOnUnplug(object sender, EventArgs e)
		{
            if ((Unplug != null))
			{
				Unplug(sender, e);
			}				
		}

		/// <summary>
		/// Forwards the multicaster's state-carrying event object unchanged to subscribers.
		/// </summary>
		internal void RaiseOnProgSwitchChange(object sender, __xkeys_ProgSwitchChangeEvent e)
		{
            if ((ProgSwitchChange != null))
			{
				ProgSwitchChange(sender, e);
			}				
		}

		/// <summary>
		/// Same pattern as RaiseOnUnplug: plain EventArgs, and nothing happens when there are no
		/// subscribers.
		/// </summary>
		internal void RaiseOnSwiperError(object sender, EventArgs e)
		{
            if ((SwiperError != null))
			{
				SwiperError(sender, e);
			}				
		}

		/// <summary>
		/// The Swiper event object carries the string the control reported; no check on its content
		/// happens here.
		/// </summary>
		internal void RaiseOnSwiper(object sender, __xkeys_SwiperEvent e)
		{
            if ((Swiper != null))
			{
				Swiper(sender, e);
			}				
		}

		/// <summary>
		/// Hands subscribers all three axis values in one object built by the multicaster.
		/// </summary>
		internal void RaiseOnJoystickChange(object sender, __xkeys_JoystickChangeEvent e)
		{
            if ((JoystickChange != null))
			{
				JoystickChange(sender, e);
			}				
		}

		/// <summary>
		/// Passes along both numbers the control supplied for a JogChange.
		/// </summary>
		internal void RaiseOnJogChange(object sender, __xkeys_JogChangeEvent e)
		{
            if ((JogChange != null))
			{
				JogChange(sender, e);
			}				
		}

		/// <summary>
		/// Forwards the single segment number from the control.
		/// </summary>
		internal void RaiseOnShuttleChange(object sender, __xkeys_ShuttleChangeEvent e)
		{
            if ((ShuttleChange != null))
			{
				ShuttleChange(sender, e);
			}				
		}

		/// <summary>
		/// Subscribers receive the index and state the control reported; with a concrete example, a
		/// control call ButtonChange(3, 1) arrives here as an event object with index 3 and state
		/// 1.
		/// </summary>
		internal void RaiseOnButtonChange(object sender, __xkeys_ButtonChangeEvent e)
		{
            if ((ButtonChange != null))
			{
				ButtonChange(sender, e);
			}				
		}

	}
	
	
	/// <summary>
	/// Delegate declaration.
	/// </summary>
	public delegate void __xkeys_ProgSwitchChangeEventHandler(object sender, __xkeys_ProgSwitchChangeEvent e);

    
    /// <summary>
    /// Event class.
    /// </summary>
    public class __xkeys_ProgSwitchChangeEvent
    {
        /// <summary>
        /// Public field filled once by the constructor from the control's callback argument.
        /// </summary>
        public short state;

        public __xkeys_ProgSwitchChangeEvent(short state)
        {
        this.state = state;
        }
    }

	/// <summary>
	/// Delegate declaration.
	/// </summary>
	public delegate void __xkeys_SwiperEventHandler(object sender, __xkeys_SwiperEvent e);

    
    /// <summary>
    /// Event class.
    /// </summary>
    public class __xkeys_SwiperEvent
    {
        /// <summary>
        /// Text received from the control's Swiper callback; it may be whatever string the control
        /// sends, including null.
        /// </summary>
        public string data;

        public __xkeys_SwiperEvent(string data)
        {
        this.data = data;
        }
    }

	/// <summary>
	/// Delegate declaration.
	/// </summary>
	public delegate void __xkeys_JoystickChangeEventHandler(object sender, __xkeys_JoystickChangeEvent e);

    
    /// <summary>
    /// Event class.
    /// </summary>
    public class __xkeys_JoystickChangeEvent
    {
        /// <summary>
        /// The three fields hold the x, y and z arguments of JoystickChange, in that order.
        /// </summary>
        public short x;
        public short y;
        public short z;

        public __xkeys_JoystickChangeEvent(short x, short y, short z)
        {
        this.x = x;
        this.y = y;
        this.z = z;
        }
    }

	/// <summary>
	/// Delegate declaration.
	/// </summary>
	public delegate void __xkeys_JogChangeEventHandler(object sender, __xkeys_JogChangeEvent e);

    
    /// <summary>
    /// Event class.
    /// </summary>
    public class __xkeys_JogChangeEvent
    {
        /// <summary>
        /// Holds both JogChange arguments: delta first, then value, matching the callback's
        /// parameter order.
        /// </summary>
        public short delta;
        public short value;

        public __xkeys_JogChangeEvent(short delta, short value)
        {
        this.delta = delta;
        this.value = value;
        }
    }

	/// <summary>
	/// Delegate declaration.
	/// </summary>
	public delegate void __xkeys_ShuttleChangeEventHandler(object sender, __xkeys_ShuttleChangeEvent e);

    
    /// <summary>
    /// Event class.
    /// </summary>
    public class __xkeys_ShuttleChangeEvent
    {
        /// <summary>
        /// The segment argument of ShuttleChange, stored unchanged.
        /// </summary>
        public short segment;

        public __xkeys_ShuttleChangeEvent(short segment)
        {
        this.segment = segment;
        }
    }

	/// <summary>
	/// Delegate declaration.
	/// </summary>
	public delegate void __xkeys_ButtonChangeEventHandler(object sender, __xkeys_ButtonChangeEvent e);

    
    /// <summary>
    /// Event class.
    /// </summary>
    public class __xkeys_ButtonChangeEvent
    {
        /// <summary>
        /// index and state mirror the two ButtonChange callback arguments in order.
        /// </summary>
        public short index;
        public short state;

        public __xkeys_ButtonChangeEvent(short index, short state)
        {
        this.index = index;
        this.state = state;
        }
    }

	/// <summary>
	/// Implements the control's event interface, so the connection point calls these methods, and
	/// each one re-raises the call as a .NET event on the owning wrapper.
	/// </summary>
	public class AxxkeysEventMulticaster : VelriLin.__xkeys
	{
		
		/// <summary>
		/// The wrapper that owns this sink; it is set once in the constructor and used as both
		/// target and sender for every raised event.
		/// </summary>
		private Axxkeys parent;
		
		public AxxkeysEventMulticaster(Axxkeys parent)
		{
			this.parent = parent;
		}
		
		/// <summary>
		/// A new EventArgs is created on each call, and the parent is passed as sender so handlers
		/// see the wrapper, not this sink.
		/// </summary>
		public virtual void Unplug()
		{
			this.parent.RaiseOnUnplug(parent, new EventArgs());
		}
		
		/// <summary>
		/// Wraps the raw short in an event object before handing it to the wrapper.
		/// </summary>
		public virtual void ProgSwitchChange(short state)
		{
			this.parent.RaiseOnProgSwitchChange(parent, new __xkeys_ProgSwitchChangeEvent(state));
		}
		
		/// <summary>
		/// Carries no data, so it raises with a fresh EventArgs like Unplug does.
		/// </summary>
		public virtual void SwiperError()
		{
			this.parent.RaiseOnSwiperError(parent, new EventArgs());
		}
		
		/// <summary>
		/// The string from the control is wrapped without any change.
		/// </summary>
		public virtual void Swiper(string data)
		{
			this.parent.RaiseOnSwiper(parent, new __xkeys_SwiperEvent(data));
		}
		
		/// <summary>
		/// All three joystick values are bundled into one event object per callback.
		/// </summary>
		public virtual void JoystickChange(short x, short y, short z)
		{
			this.parent.RaiseOnJoystickChange(parent, new __xkeys_JoystickChangeEvent(x, y, z));
		}
		
		/// <summary>
		/// Both numbers are copied into a new JogChange event object on every call.
		/// </summary>
		public virtual void JogChange(short delta, short value)
		{
			this.parent.RaiseOnJogChange(parent, new __xkeys_JogChangeEvent(delta, value));
		}
		
		/// <summary>
		/// One event object is built per shuttle callback, holding only the segment.
		/// </summary>
		public virtual void ShuttleChange(short segment)
		{
			this.parent.RaiseOnShuttleChange(parent, new __xkeys_ShuttleChangeEvent(segment));
		}
		
		/// <summary>
		/// Each button callback produces one event object holding the index and the state.
		/// </summary>
		public virtual void ButtonChange(short index, short state)
		{
			this.parent.RaiseOnButtonChange(parent, new __xkeys_ButtonChangeEvent(index, state));
		}
	}
}
