/*
 * An exception carrying only a message, passed to the base Exception.
 */
using System;

namespace DotNetFacade {
    public class PlatformDataAccessException : Exception {
        public PlatformDataAccessException(string message) : base(message) { }
    }
}
