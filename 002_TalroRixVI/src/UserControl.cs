/*
 * The VI framework's block model, the base of every control in the library. A control declares
 * its data and event pins by name, and a property backed by a pin reports a change through
 * PropertySet. No diagram drives these controls, so PropertySet runs one execution step at once:
 * PreRunBlock, the pending pin actions, RunBlock, then GenerateDataEvents. A step started while
 * another runs only queues its pin for the running one. ReportError throws the error a RunBlock
 * found to the code that set the value. CheckLicense validates the control with the licence
 * provider named by its class or its nearest base class that names one. Invalidate with a null
 * region repaints the whole control.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Reflection;

namespace TalroRix.VI
{
	[LicenseProvider(typeof(TalroRix.TalroRixLicenseProvider))]
	[Obfuscation(Exclude=true, ApplyToMembers=true)]
	public class UserControl : System.Windows.Forms.UserControl
	{
		private List<string>			m_pendingPins = new List<string>();
		private bool					m_bInStep;
		private License					m_license;

		/// <summary>
		/// The error recorded by the last value assignment; RunBlock reports it instead of drawing.
		/// </summary>
		protected ExceptionNotification	m_exceptionNotification = new ExceptionNotification();
		/// <summary>
		/// Help topic of the control, relative to the help folder.
		/// </summary>
		protected string				m_strHelpUrl = string.Empty;
		/// <summary>
		/// Status text, the message of the last error reported.
		/// </summary>
		protected string				m_status = string.Empty;

		/// <summary>
		/// Raised at the start of each execution step, before RunBlock; a value set by a handler
		/// is shown by that same step.
		/// </summary>
		public event EventHandler PreRunBlock;

		/// <summary>
		/// The name the control reports its errors under: its Name, or its type's name while it
		/// has none.
		/// </summary>
		protected string ControlName
		{
			get { return Name.Length > 0 ? Name : GetType().Name; }
		}

		protected override void Dispose(bool disposing)
		{
			if (disposing && m_license != null)
			{
				m_license.Dispose();
				m_license = null;
			}
			base.Dispose(disposing);
		}

		/// <summary>
		/// Throws LicenseException unless the licence provider of the nearest class in the
		/// control's hierarchy that names one grants a licence.
		/// </summary>
		protected void CheckLicense()
		{
			for (Type type = GetType(); type != null; type = type.BaseType)
			{
				LicenseProviderAttribute attribute = (LicenseProviderAttribute)Attribute.GetCustomAttribute(
					type, typeof(LicenseProviderAttribute), false);
				if (attribute == null || attribute.LicenseProvider == null)
					continue;
				LicenseProvider provider = (LicenseProvider)Activator.CreateInstance(attribute.LicenseProvider);
				License license = provider.GetLicense(LicenseManager.CurrentContext, GetType(), this, true);
				if (license == null)
					throw new LicenseException(GetType(), this);
				m_license = license;
				return;
			}
		}

		/// <summary>
		/// Declares a pin whose name is the name later handed to PropertySet; nothing is kept of it.
		/// </summary>
		protected void AddPin(string name, PinType type, PinGroup group)
		{
			AddPin(name, type, (int)group);
		}

		/// <summary>
		/// Declares a pin in a numbered group, an event pin's group being the number passed to
		/// RaiseEvent; nothing is kept of it.
		/// </summary>
		protected void AddPin(string name, PinType type, int group)
		{
		}

		/// <summary>
		/// Reports that the property behind the named pin changed, and runs the step that shows it.
		/// </summary>
		protected void PropertySet(string pinName)
		{
			if (!m_pendingPins.Contains(pinName))
				m_pendingPins.Add(pinName);
			if (m_bInStep)
				return;

			m_bInStep = true;
			try
			{
				if (PreRunBlock != null)
					PreRunBlock(this, EventArgs.Empty);
				InvokePendingActions();
				m_pendingPins.Clear();
				RunBlock();
				GenerateDataEvents();
			}
			finally
			{
				m_bInStep = false;
			}
		}

		/// <summary>
		/// True while the named pin has a change that this step has not handled yet.
		/// </summary>
		protected bool ActionPending(string pinName)
		{
			return m_pendingPins.Contains(pinName);
		}

		/// <summary>
		/// Handles the pending pin changes; called before RunBlock.
		/// </summary>
		protected virtual void InvokePendingActions()
		{
		}

		/// <summary>
		/// One execution step of the control.
		/// </summary>
		protected virtual void RunBlock()
		{
		}

		/// <summary>
		/// Raises the control's output events after RunBlock.
		/// </summary>
		protected virtual void GenerateDataEvents()
		{
		}

		/// <summary>
		/// Raises an event through its numbered event pin; a null handler has no subscribers.
		/// </summary>
		protected void RaiseEvent(EventHandler handler, int eventPin)
		{
			if (handler != null)
				handler(this, EventArgs.Empty);
		}

		/// <summary>
		/// Invalidates the region; a null region repaints the whole control. The controls pass their
		/// update region before a first paint has set it.
		/// </summary>
		public new void Invalidate(Region region)
		{
			if (region == null)
				base.Invalidate();
			else
				base.Invalidate(region);
		}

		/// <summary>
		/// Reports an error found by RunBlock to the code that set the value.
		/// </summary>
		protected void ReportError(Exception exception)
		{
			m_status = exception.Message;
			throw exception;
		}

		/// <summary>
		/// Opens the control's editor; a control without one shows nothing and returns false.
		/// </summary>
		protected virtual bool ShowPropertyPages()
		{
			return false;
		}
	}
}
