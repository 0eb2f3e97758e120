// The tests construct the engines, which are internal, directly (behind the components' licence check).
[assembly: System.Runtime.CompilerServices.InternalsVisibleTo("nsoftware.Tests")]
