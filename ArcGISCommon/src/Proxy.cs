/*
 * Wraps a value in Proxy<T>, whose equality and hash code come only from the wrapped target
 * through EqualityComparer<T>.Default. Proxies around equal targets therefore compare and hash as
 * equal, and the operators agree with Equals. The implicit conversion unwraps the target.
 */
using System.Collections.Generic;

namespace ArcGISCommon
{
	public interface IProxy
	{
		bool HasTarget();
	}

	public class Proxy<T> : IProxy, System.IEquatable<Proxy<T>>
	{
		public T Target { get; private set; }

		public Proxy(T target)
		{
			Target = target;
		}

		public bool HasTarget()
		{
			return Target != null;
		}

		public static bool operator ==(Proxy<T> left, Proxy<T> right)
		{
			// Check for null on left side.
			if (object.ReferenceEquals(left, null))
			{
				if (object.ReferenceEquals(right, null))
				{
					// null == null = true.
					return true;
				}

				// Only the left side is null.
				return false;
			}
			// Equals handles case of null on right side.
			return left.Equals(right);
		}

		public static bool operator !=(Proxy<T> left, Proxy<T> right)
		{
			return !(left == right);
		}

		public bool Equals(Proxy<T> other)
		{
			if (other is null)
			{
				return false;
			}

			// Two proxies whose targets are both null count as equal.
			return EqualityComparer<T>.Default.Equals(Target, other.Target);
		}

		public override int GetHashCode()
		{
			return EqualityComparer<T>.Default.GetHashCode(Target);
		}

		public override bool Equals(object obj)
		{
			if (obj is null)
			{
				return false;
			}
			// Equals(object) rejects any other runtime type, even a subclass of Proxy<T>.
			if (obj.GetType() != GetType())
			{
				return false;
			}

			return Equals((Proxy<T>)obj);
		}

		/// <summary>
		/// Converting a null proxy throws NullReferenceException.
		/// </summary>
		public static implicit operator T(Proxy<T> proxy)
		{
			return proxy.Target;
		}
	}
}
