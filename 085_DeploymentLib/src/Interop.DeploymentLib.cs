/*
 * Four sealed sink classes each implement one deployment event interface and pass every incoming
 * call on to a delegate kept in a matching public field. Code in this assembly creates a sink
 * through the internal constructor, which clears all fields, and then assigns only the handlers it
 * needs. Each event method checks its field for null first, so an event with no handler does
 * nothing. For an out parameter, a missing handler yields false. For a ref flag, a missing handler
 * leaves the caller's value as it was.
 */
namespace DeploymentLib
{
    using System.Runtime.InteropServices;
  
  /// <summary>
  /// ClassInterfaceType.None makes COM clients see only the implemented event interface, not a
  /// class interface generated from the public members.
  /// </summary>
  [ClassInterfaceAttribute(ClassInterfaceType.None)]
  public sealed class IVsdDeployableValidateEvent_SinkHelper : DeploymentLib.IVsdDeployableValidateEvent
  {
    
    /// <summary>
    /// Each delegate field is read when the event arrives, so replacing or clearing it takes effect
    /// on the next call.
    /// </summary>
    public DeploymentLib.IVsdDeployableValidateEvent_OnValidateEndEventHandler m_OnValidateEndDelegate;
    
    public DeploymentLib.IVsdDeployableValidateEvent_OnValidateErrorEventHandler m_OnValidateErrorDelegate;
    
    public DeploymentLib.IVsdDeployableValidateEvent_OnValidateStartEventHandler m_OnValidateStartDelegate;
    
    public int m_dwCookie;
    
    internal IVsdDeployableValidateEvent_SinkHelper()
    {
      // A fresh sink has no handlers and ignores every event until a field is assigned.
      m_dwCookie = 0;
      m_OnValidateEndDelegate = null;
      m_OnValidateErrorDelegate = null;
      m_OnValidateStartDelegate = null;
    }
    
    public void OnValidateEnd(DeploymentLib.IVsdValidationManager a)
    {
      if (m_OnValidateEndDelegate != null)
      {
        m_OnValidateEndDelegate(a);
      }
    }
    
    /// <summary>
    /// The arguments a through g reach the handler unchanged, and only the handler decides h.
    /// </summary>
    public void OnValidateError(DeploymentLib.IVsdValidationManager a, object b, int c, int d, VSTASKPRIORITY e, string f, int g, out bool h)
    {
      if (m_OnValidateErrorDelegate != null)
      {
        m_OnValidateErrorDelegate(a, b, c, d, e, f, g, out h);
      }
      else
      {
        // C# requires an out parameter to be assigned on every path, so the no-handler case
        // reports false.
        h = false;
      }
    }
    
    public void OnValidateStart(DeploymentLib.IVsdValidationManager a)
    {
      if (m_OnValidateStartDelegate != null)
      {
        m_OnValidateStartDelegate(a);
      }
    }
  }
  
  [ClassInterfaceAttribute(ClassInterfaceType.None)]
  public sealed class IVsdDeployableDeployEvent_SinkHelper : DeploymentLib.IVsdDeployableDeployEvent
  {
    
    public DeploymentLib.IVsdDeployableDeployEvent_OnDeployEndEventHandler m_OnDeployEndDelegate;
    
    public DeploymentLib.IVsdDeployableDeployEvent_OnDeployStatusEventHandler m_OnDeployStatusDelegate;
    
    public DeploymentLib.IVsdDeployableDeployEvent_OnDeployErrorEventHandler m_OnDeployErrorDelegate;
    
    public DeploymentLib.IVsdDeployableDeployEvent_OnDeployStartEventHandler m_OnDeployStartDelegate;
    
    public int m_dwCookie;
    
    /// <summary>
    /// The constructor clears all four handlers, including the status handler that the validate
    /// sink lacks.
    /// </summary>
    internal IVsdDeployableDeployEvent_SinkHelper()
    {
      m_dwCookie = 0;
      m_OnDeployEndDelegate = null;
      m_OnDeployStatusDelegate = null;
      m_OnDeployErrorDelegate = null;
      m_OnDeployStartDelegate = null;
    }
    
    public void OnDeployEnd(DeploymentLib.IVsdDeploymentManager a)
    {
      if (m_OnDeployEndDelegate != null)
      {
        m_OnDeployEndDelegate(a);
      }
    }
    
    public void OnDeployStatus(DeploymentLib.IVsdDeploymentManager a, object b, int c, string d, out bool e)
    {
      // With no handler set, e comes back false.
      if (m_OnDeployStatusDelegate != null)
      {
        m_OnDeployStatusDelegate(a, b, c, d, out e);
      }
      else
      {
        e = false;
      }
    }
    
    /// <summary>
    /// This works like OnValidateError: h comes from the handler, or false when none is set.
    /// </summary>
    public void OnDeployError(DeploymentLib.IVsdDeploymentManager a, object b, int c, int d, VSTASKPRIORITY e, string f, int g, out bool h)
    {
      if (m_OnDeployErrorDelegate != null)
      {
        m_OnDeployErrorDelegate(a, b, c, d, e, f, g, out h);
      }
      else
      {
        h = false;
      }
    }
    
    public void OnDeployStart(DeploymentLib.IVsdDeploymentManager a)
    {
      if (m_OnDeployStartDelegate != null)
      {
        m_OnDeployStartDelegate(a);
      }
    }
  }
  
  /// <summary>
  /// As with the other sinks, COM sees only the event interface.
  /// </summary>
  [ClassInterfaceAttribute(ClassInterfaceType.None)]
  public sealed class IVsdObjectChangeEvent_SinkHelper : DeploymentLib.IVsdObjectChangeEvent
  {
    
    public DeploymentLib.IVsdObjectChangeEvent_OnAfterObjectChangeEventHandler m_OnAfterObjectChangeDelegate;
    
    public DeploymentLib.IVsdObjectChangeEvent_OnBeforeObjectChangeEventHandler m_OnBeforeObjectChangeDelegate;
    
    public int m_dwCookie;
    
    internal IVsdObjectChangeEvent_SinkHelper()
    {
      m_dwCookie = 0;
      m_OnAfterObjectChangeDelegate = null;
      m_OnBeforeObjectChangeDelegate = null;
    }
    
    public void OnAfterObjectChange(object a, int b)
    {
      if (m_OnAfterObjectChangeDelegate != null)
      {
        m_OnAfterObjectChangeDelegate(a, b);
      }
    }
    
    /// <summary>
    /// c is only an input to the handler, and d is its answer, which is false with no handler.
    /// </summary>
    public void OnBeforeObjectChange(object a, int b, bool c, out bool d)
    {
      if (m_OnBeforeObjectChangeDelegate != null)
      {
        m_OnBeforeObjectChangeDelegate(a, b, c, out d);
      }
      else
      {
        d = false;
      }
    }
  }
  
  [ClassInterfaceAttribute(ClassInterfaceType.None)]
  public sealed class IVsdManagedCollectionEvent_SinkHelper : DeploymentLib.IVsdManagedCollectionEvent
  {
    
    public DeploymentLib.IVsdManagedCollectionEvent_OnRemoveObjectEventHandler m_OnRemoveObjectDelegate;
    
    public DeploymentLib.IVsdManagedCollectionEvent_OnModifyObjectEventHandler m_OnModifyObjectDelegate;
    
    public DeploymentLib.IVsdManagedCollectionEvent_OnAddObjectEventHandler m_OnAddObjectDelegate;
    
    public int m_dwCookie;
    
    internal IVsdManagedCollectionEvent_SinkHelper()
    {
      m_dwCookie = 0;
      m_OnRemoveObjectDelegate = null;
      m_OnModifyObjectDelegate = null;
      m_OnAddObjectDelegate = null;
    }
    
    /// <summary>
    /// c is ref rather than out, so no default is needed: with no handler the caller gets its own
    /// value back, and a handler may overwrite it.
    /// </summary>
    public void OnRemoveObject(string a, object b, ref bool c)
    {
      if (m_OnRemoveObjectDelegate != null)
      {
        m_OnRemoveObjectDelegate(a, b, ref c);
      }
    }
    
    /// <summary>
    /// This uses the same ref pattern as OnRemoveObject, and the extra int c is passed through
    /// unchanged.
    /// </summary>
    public void OnModifyObject(string a, object b, int c, ref bool d)
    {
      if (m_OnModifyObjectDelegate != null)
      {
        m_OnModifyObjectDelegate(a, b, c, ref d);
      }
    }
    
    /// <summary>
    /// As in OnRemoveObject, the flag c keeps its incoming value unless a handler changes it.
    /// </summary>
    public void OnAddObject(string a, object b, ref bool c)
    {
      if (m_OnAddObjectDelegate != null)
      {
        m_OnAddObjectDelegate(a, b, ref c);
      }
    }
  }
}
