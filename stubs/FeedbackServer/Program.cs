// Stand-in for the feedback server that FeedbackForm posts to, which cannot be had here.
// It listens at the port given on its command line, prints the fields of each feedback, decoded,
// and answers 200. Point the form at it with http_proxy=http://127.0.0.1:PORT.
using System;
using System.IO;
using System.Net;

namespace FeedbackServer
{
	public static class Program
	{
		public static void Main(string[] args)
		{
			var listener = new HttpListener();
			// The proxied request names the form's own host, so the prefix takes any host.
			listener.Prefixes.Add("http://+:" + args[0] + "/");
			listener.Start();
			Console.WriteLine("Feedback server listening on port " + args[0]);
			while (true)
			{
				var context = listener.GetContext();
				using (var reader = new StreamReader(context.Request.InputStream, context.Request.ContentEncoding))
				{
					Console.WriteLine("Feedback to " + context.Request.Url);
					foreach (var field in reader.ReadToEnd().Split('&'))
					{
						Console.WriteLine(WebUtility.UrlDecode(field));
					}
				}
				context.Response.StatusCode = 200;
				context.Response.Close();
			}
		}
	}
}
